-- The material databases of brimelinDataSet: elastic properties and ply strengths, keyed by material name.
CREATE TABLE IF NOT EXISTS "EngConst" ("Material Name" TEXT PRIMARY KEY, "E11 (MPa)" DOUBLE, "E22 (MPa)" DOUBLE, "Nu12" DOUBLE, "G12 (MPa)" DOUBLE);
CREATE TABLE IF NOT EXISTS "Strength" ("Material Name" TEXT PRIMARY KEY, "Longitudinal tensile strength SL+" DOUBLE, "Longitudinal compressive strength SL-" DOUBLE, "Transverse tensile strength ST+" DOUBLE, "Transverse compressive strength ST-" DOUBLE, "In-plane shear strength SLT" DOUBLE);
