-- The material databases of brimelinDataSet: elastic properties and ply strengths, keyed by material name.
CREATE TABLE IF NOT EXISTS "EngConst" ("Material Name" TEXT PRIMARY KEY, "E11 (MPa)" REAL, "E22 (MPa)" REAL, "Nu12" REAL, "G12 (MPa)" REAL);
CREATE TABLE IF NOT EXISTS "Strength" ("Material Name" TEXT PRIMARY KEY, "Longitudinal tensile strength SL+" REAL, "Longitudinal compressive strength SL-" REAL, "Transverse tensile strength ST+" REAL, "Transverse compressive strength ST-" REAL, "In-plane shear strength SLT" REAL);
