' A Windows Forms dialog that holds its working state in private fields, a data table with two
' columns, and designer-declared controls (buttons, tab pages, panels, picture boxes, combo boxes,
' text boxes and labels). The constructor sets up the controls through InitializeComponent, and
' Dispose releases the component container before handing off to the base form.
Partial Public Class PT_Wizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every counter starts at zero except Sec_Index, which starts at 1.
    ''' </summary>
    Private i As Integer = 0
    Private Sec_Index As Integer = 1
    Private T_ID As Integer = 0
    ''' <summary>
    ''' Amounts are Decimal, so fractional values avoid binary floating-point rounding, and each one
    ''' reads as 0 until it is assigned.
    ''' </summary>
    Private Req_Cash As Decimal = 0
    Private L_First_Trans_Rate As Decimal = 0
    Private L_Trans_Rate As Decimal = 0
    Private L_Stk_Value As Decimal = 0
    Private L_Shr_Owned As Integer = 0
    Private L_Shr_Bot As Integer = 0
    Private L_Shr_Sold As Integer = 0
    Private L_Cash As Decimal = 0
    Private L_P_Control As Decimal = 0
    Private L_Action As String = ""
    Private L_Advice As Decimal = 0
    Private L_MRKT_ORDER As Decimal = 0
    Private L_P_Value As Decimal = 0
    Private L_BNK_Intrest As Decimal = 0
    Private L_Commision As Decimal = 0
    Private L_BH_Investor As Decimal = 0
    Private L_Cash_With As Decimal = 0
    Private B4_Cash_InHand As Decimal = 0
    Private OrgMrktOrd As Decimal = 0

    ''' <summary>
    ''' Each form instance gets its own table and columns, created while fields initialize and
    ''' before the constructor body runs.
    ''' </summary>
    Private CPGridTbl As New System.Data.DataTable
    Private CPGridCol1 As New System.Data.DataColumn
    Private CPGridCol2 As New System.Data.DataColumn

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind handlers to these controls, and assigning a new control
    ''' to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents Tp0 As System.Windows.Forms.TabPage
    Friend WithEvents Tp1 As System.Windows.Forms.TabPage
    Friend WithEvents Tp2 As System.Windows.Forms.TabPage
    Friend WithEvents Tp3 As System.Windows.Forms.TabPage
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents W_TC As System.Windows.Forms.TabControl
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents Imgb1 As System.Windows.Forms.PictureBox
    Friend WithEvents GB1 As System.Windows.Forms.PictureBox
    Friend WithEvents P2 As System.Windows.Forms.Panel
    Friend WithEvents TP0_Img_Box0 As System.Windows.Forms.PictureBox
    Friend WithEvents GB2 As System.Windows.Forms.PictureBox
    Friend WithEvents GB3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TP2_lbl0 As System.Windows.Forms.Label
    Friend WithEvents Btn_Internet_Rate As System.Windows.Forms.Button
    Friend WithEvents Lbl_Finish As System.Windows.Forms.Label
    Friend WithEvents GB4 As System.Windows.Forms.PictureBox
    Friend WithEvents TP1_P_Name As System.Windows.Forms.ComboBox
    Friend WithEvents TP1_P_ID As System.Windows.Forms.ComboBox
    Friend WithEvents TP1_P_DT As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_Mode As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_I_Cash As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_Auto_cash As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_Currency As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Field initializers have already run here, but the controls exist only after
    ''' InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on the explicit dispose path; on the finalizer path
        ' they may already be finalized.
        If disposing Then
            ' The container may never have been created, so it is checked for Nothing first.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
