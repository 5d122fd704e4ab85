Option Strict Off
Option Explicit On
Partial Friend Class frmElastic
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Each new instance attaches itself to MDICSM as an MDI child, so it opens inside that
	''' container and not as a separate top-level window.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
		Me.MdiParent = MDICSM
		' The container is shown here so this child has a visible parent to appear in, even when
		' this is the first window opened.
		MDICSM.Show()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is False when the finalizer makes this call. Other managed objects may already
		' be gone by then, so the components container is released only on an explicit Dispose.
		If Disposing Then
			' components is Nothing when no container was created, and this check keeps Dispose
			' from raising a NullReferenceException.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths, so the form's own resources are always released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents txtTotalThickness As System.Windows.Forms.TextBox
	Public WithEvents hlpGoTo As System.Windows.Forms.Button
	Public WithEvents hlpInOpt As System.Windows.Forms.Button
	Public WithEvents hlpElform As System.Windows.Forms.Button
	Public WithEvents hlpIntro As System.Windows.Forms.Button
	Public WithEvents hlpLamEs As System.Windows.Forms.Button
	Public WithEvents hlpPlyInp As System.Windows.Forms.Button
	Public WithEvents cmdDatabase As System.Windows.Forms.Button
	Public WithEvents cmdChangeThicknesses As System.Windows.Forms.Button
	Public WithEvents cmdEnter As System.Windows.Forms.Button
	Public WithEvents cmdPaste As System.Windows.Forms.Button
	Public WithEvents cmdNew As System.Windows.Forms.Button
	Public WithEvents txtCompositeName As System.Windows.Forms.TextBox
	Public WithEvents txtComments As System.Windows.Forms.TextBox
	Public WithEvents cmdMore As System.Windows.Forms.Button
	Public WithEvents cmdCalculate As System.Windows.Forms.Button
	Public WithEvents cmdFailure As System.Windows.Forms.Button
	Public WithEvents cmdDeform As System.Windows.Forms.Button
	Public WithEvents cmdEnterAllPlies As System.Windows.Forms.Button
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents txtNumberOfPlies As System.Windows.Forms.TextBox
	Public CMDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents lblG_TotalThickness As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents frameSymorUnsym As System.Windows.Forms.GroupBox
	Friend WithEvents optSymmetricOption1 As System.Windows.Forms.RadioButton
	Friend WithEvents optSymmetricOption0 As System.Windows.Forms.RadioButton
	Friend WithEvents grdPly As System.Windows.Forms.DataGridView
	Friend WithEvents PlyNumber As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Angle As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Thickness As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
	'***** This section sets variables used in this Window Only Then Initializes them
	
	Private F_GFNumberofPlies As Short
	Private F_LFNumberofPlies As Short
	
	''' <summary>
	''' A Short caps the clip count at 32,767. Integer overflow checks are on by default in VB, so
	''' assigning a larger value raises an OverflowException.
	''' </summary>
	Private F_NumberClipPlies As Short
	''' <summary>
	''' These clipboard arrays are declared without bounds and stay Nothing until ReDim sizes them.
	''' Reading one before it is sized raises a NullReferenceException.
	''' </summary>
	Private F_CutPlyAngle() As Double
	Private F_CutPlyThickness() As Double
	Private F_CutLaminaProps(,) As Double 'Holds (i) Exx, (ii) Eyy, (iii) Gxy, (iv) Muxy Props. For the Clipped Laminate
	Private F_CutLaminaStrength(,) As Double 'Holds Tensile and Compressive Strengths for the Clipped Laminate
	
	''' <summary>
	''' Like the clipboard arrays, these status arrays start as Nothing and must be sized before any
	''' ply's flag is read or set.
	''' </summary>
	Private F_StatusPlyQbar() As Short 'Flags for input of Qbar into the array. 0 = Undefined, 1 = Calculated from Engineering Constants, 2 = 1/Q-bar Given
	Private F_StatusPlyStrength() As Short 'Flags for Input of Strength into the array. 0 = Undefined, 1 = Input as Z.S , 2=Input as Tensile and Compress
	
	''' <summary>
	''' This flag is kept per window instance, so each new frmElastic starts with messages on.
	''' </summary>
	Private F_Msgs As Boolean = True 'True if Messages in Simple Mode are on, False if Messages are off. Set to True
	''' <summary>
	''' This starts False, so every new window opens with the Select All Plies state off.
	''' </summary>
	Private F_EnterReturn As Boolean = False 'This is the status of the Select All Plies Button
	
End Class
