' Designer-generated half of the failure form: it declares the help and command buttons, drawing
' panels, labels, output radio button, menu items and grid columns, plus a few fields for state
' shared across the form. The constructor builds the controls, then makes the form a child window
' of MDICSM and shows that parent. Dispose releases designer-held components before the base form
' tears down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmFailure
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Public WithEvents hlpFailform As System.Windows.Forms.Button
    Public WithEvents hlpEnterStr As System.Windows.Forms.Button
    Public WithEvents hlpForcePattern As System.Windows.Forms.Button
    Public WithEvents cmdDatabase As System.Windows.Forms.Button
    Public WithEvents cmdEnterAllPlyStrengths As System.Windows.Forms.Button
    Public WithEvents cmdEnterHighlightedPlyStrength As System.Windows.Forms.Button
    Public WithEvents cmdElastic As System.Windows.Forms.Button
    Public WithEvents cmdCalculate As System.Windows.Forms.Button
    Public WithEvents cmdDeform As System.Windows.Forms.Button
    Public WithEvents hlpKc As System.Windows.Forms.Button
    Public WithEvents hlpMatrixStrength As System.Windows.Forms.Button
    Public WithEvents hlpKinkAngle As System.Windows.Forms.Button
    Public WithEvents hlpFibreWaviness As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents picBFCompressive As System.Windows.Forms.Panel
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents picConventional As System.Windows.Forms.Panel
    Public WithEvents lblForcesBF As System.Windows.Forms.Label
    Public WithEvents lblForceResultant As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optOutputStress0 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFixed6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuE4 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Columns of the ply grid: ply number, angle, thickness and failure.
    ''' </summary>
    Friend WithEvents PlyNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Angle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Thickness As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Failure As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim F_Msgs As Boolean
    ''' <summary>
    ''' A bound of 6 gives seven elements, indices 0 through 6.
    ''' </summary>
    Dim F_FailForce(6) As Double
    Dim F_MaxAngle As Double
    ''' <summary>
    ''' Field initializers run before the constructor body, so this is already True while
    ''' InitializeComponent sets control values and raises their change events.
    ''' </summary>
    Dim Initialising As Boolean = True


    ''' <summary>
    ''' InitializeComponent must run first so the controls exist; assigning MdiParent requires
    ''' MDICSM to be an MDI container, or WinForms throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = MDICSM
        MDICSM.Show()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components stays Nothing when the designer created no container, so the check avoids a
        ' null reference.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call is made in every case, so the window handle and child controls are
        ' released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
