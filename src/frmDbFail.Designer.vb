<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDbFail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDbFail))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdQuit = New System.Windows.Forms.Button()
        Me.cmdTake = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BrimelinDataSet = New BRIMELIN.brimelinDataSet()
        Me.TableAdapterManager = New BRIMELIN.brimelinDataSetTableAdapters.TableAdapterManager()
        Me.EngConstDataGridView = New System.Windows.Forms.DataGridView()
        Me.StrengthBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StrengthTableAdapter = New BRIMELIN.brimelinDataSetTableAdapters.StrengthTableAdapter()
        Me.MaterialNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LongitudinalTensileStrengthSLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransverseTensileStrengthSTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransverseCompressiveStrengthSTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InplaneShearStrengthSLTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.BrimelinDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EngConstDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StrengthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(691, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(154, 40)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "Return to Failure analysis"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(691, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(154, 22)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Changing records"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(691, 194)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(154, 43)
        Me.cmdSave.TabIndex = 68
        Me.cmdSave.Text = "Save data"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(691, 107)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(154, 43)
        Me.cmdAdd.TabIndex = 67
        Me.cmdAdd.Text = "Add record"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(691, 151)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(154, 43)
        Me.cmdDelete.TabIndex = 66
        Me.cmdDelete.Text = "Delete record"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdQuit
        '
        Me.cmdQuit.Location = New System.Drawing.Point(691, 335)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(154, 43)
        Me.cmdQuit.TabIndex = 65
        Me.cmdQuit.Text = "Do not take record data"
        Me.cmdQuit.UseVisualStyleBackColor = True
        '
        'cmdTake
        '
        Me.cmdTake.Location = New System.Drawing.Point(691, 292)
        Me.cmdTake.Name = "cmdTake"
        Me.cmdTake.Size = New System.Drawing.Size(154, 43)
        Me.cmdTake.TabIndex = 64
        Me.cmdTake.Text = "Take record as input"
        Me.cmdTake.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(38, 423)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(648, 63)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BrimelinDataSet
        '
        Me.BrimelinDataSet.DataSetName = "brimelinDataSet"
        Me.BrimelinDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.EngConstTableAdapter = Nothing
        Me.TableAdapterManager.StrengthTableAdapter = Me.StrengthTableAdapter
        Me.TableAdapterManager.UpdateOrder = BRIMELIN.brimelinDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'EngConstDataGridView
        '
        Me.EngConstDataGridView.AllowUserToAddRows = False
        Me.EngConstDataGridView.AllowUserToResizeColumns = False
        Me.EngConstDataGridView.AllowUserToResizeRows = False
        Me.EngConstDataGridView.AutoGenerateColumns = False
        Me.EngConstDataGridView.BackgroundColor = System.Drawing.Color.Silver
        Me.EngConstDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EngConstDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MaterialNameDataGridViewTextBoxColumn, Me.LongitudinalTensileStrengthSLDataGridViewTextBoxColumn, Me.LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn, Me.TransverseTensileStrengthSTDataGridViewTextBoxColumn, Me.TransverseCompressiveStrengthSTDataGridViewTextBoxColumn, Me.InplaneShearStrengthSLTDataGridViewTextBoxColumn})
        Me.EngConstDataGridView.DataSource = Me.StrengthBindingSource
        Me.EngConstDataGridView.Location = New System.Drawing.Point(38, 82)
        Me.EngConstDataGridView.Name = "EngConstDataGridView"
        Me.EngConstDataGridView.RowHeadersVisible = False
        Me.EngConstDataGridView.RowTemplate.Height = 24
        Me.EngConstDataGridView.Size = New System.Drawing.Size(641, 300)
        Me.EngConstDataGridView.TabIndex = 0
        '
        'StrengthBindingSource
        '
        Me.StrengthBindingSource.DataMember = "Strength"
        Me.StrengthBindingSource.DataSource = Me.BrimelinDataSet
        '
        'StrengthTableAdapter
        '
        Me.StrengthTableAdapter.ClearBeforeFill = True
        '
        'MaterialNameDataGridViewTextBoxColumn
        '
        Me.MaterialNameDataGridViewTextBoxColumn.DataPropertyName = "Material Name"
        Me.MaterialNameDataGridViewTextBoxColumn.HeaderText = "Material Name"
        Me.MaterialNameDataGridViewTextBoxColumn.Name = "MaterialNameDataGridViewTextBoxColumn"
        Me.MaterialNameDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LongitudinalTensileStrengthSLDataGridViewTextBoxColumn
        '
        Me.LongitudinalTensileStrengthSLDataGridViewTextBoxColumn.DataPropertyName = "Longitudinal tensile strength SL+"
        Me.LongitudinalTensileStrengthSLDataGridViewTextBoxColumn.HeaderText = "Longitudinal tensile strength SL+"
        Me.LongitudinalTensileStrengthSLDataGridViewTextBoxColumn.Name = "LongitudinalTensileStrengthSLDataGridViewTextBoxColumn"
        Me.LongitudinalTensileStrengthSLDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn
        '
        Me.LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn.DataPropertyName = "Longitudinal compressive strength SL-"
        Me.LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn.HeaderText = "Longitudinal compressive strength SL-"
        Me.LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn.Name = "LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn"
        Me.LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TransverseTensileStrengthSTDataGridViewTextBoxColumn
        '
        Me.TransverseTensileStrengthSTDataGridViewTextBoxColumn.DataPropertyName = "Transverse tensile strength ST+"
        Me.TransverseTensileStrengthSTDataGridViewTextBoxColumn.HeaderText = "Transverse tensile strength ST+"
        Me.TransverseTensileStrengthSTDataGridViewTextBoxColumn.Name = "TransverseTensileStrengthSTDataGridViewTextBoxColumn"
        Me.TransverseTensileStrengthSTDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TransverseCompressiveStrengthSTDataGridViewTextBoxColumn
        '
        Me.TransverseCompressiveStrengthSTDataGridViewTextBoxColumn.DataPropertyName = "Transverse compressive strength ST-"
        Me.TransverseCompressiveStrengthSTDataGridViewTextBoxColumn.HeaderText = "Transverse compressive strength ST-"
        Me.TransverseCompressiveStrengthSTDataGridViewTextBoxColumn.Name = "TransverseCompressiveStrengthSTDataGridViewTextBoxColumn"
        Me.TransverseCompressiveStrengthSTDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InplaneShearStrengthSLTDataGridViewTextBoxColumn
        '
        Me.InplaneShearStrengthSLTDataGridViewTextBoxColumn.DataPropertyName = "In-plane shear strength SLT"
        Me.InplaneShearStrengthSLTDataGridViewTextBoxColumn.HeaderText = "In-plane shear strength SLT"
        Me.InplaneShearStrengthSLTDataGridViewTextBoxColumn.Name = "InplaneShearStrengthSLTDataGridViewTextBoxColumn"
        Me.InplaneShearStrengthSLTDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmDbFail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(978, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.EngConstDataGridView)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdTake)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDbFail"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.BrimelinDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EngConstDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StrengthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents cmdTake As System.Windows.Forms.Button
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BrimelinDataSet As BRIMELIN.brimelinDataSet
    Friend WithEvents TableAdapterManager As BRIMELIN.brimelinDataSetTableAdapters.TableAdapterManager
    Friend WithEvents EngConstDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents StrengthBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StrengthTableAdapter As BRIMELIN.brimelinDataSetTableAdapters.StrengthTableAdapter
    Friend WithEvents MaterialNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongitudinalTensileStrengthSLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongitudinalCompressiveStrengthSLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransverseTensileStrengthSTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransverseCompressiveStrengthSTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InplaneShearStrengthSLTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
