' Partial form class for a Windows CE device. It declares the form's controls as WithEvents
' fields, so event handlers elsewhere in the class can attach with Handles clauses. It also holds
' numeric working state, all starting at zero except Sec_Index, which starts at one. The
' constructor builds the controls through InitializeComponent.
Imports C1.Win.C1FlexGrid
Imports System.IO


Partial Public Class Frm_PV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend exposes each control to the whole assembly. WithEvents lets a method declared with
    ''' Handles receive its events.
    ''' </summary>
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents Tp3 As System.Windows.Forms.TabPage
    Friend WithEvents Tp1 As System.Windows.Forms.TabPage
    Friend WithEvents Tp0 As System.Windows.Forms.TabPage
    Friend WithEvents Tp2 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents W_TC As System.Windows.Forms.TabControl
    ''' <summary>
    ''' InputPanel is the Compact Framework wrapper for the device's soft input panel.
    ''' </summary>
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents TP2_lbl0 As System.Windows.Forms.Label
    Friend WithEvents Btn_Internet_Rate As System.Windows.Forms.Button
    Friend WithEvents SHR_OWNED As System.Windows.Forms.TextBox
    Friend WithEvents SAFE As System.Windows.Forms.TextBox
    Friend WithEvents STK_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents Tp5_lbl3 As System.Windows.Forms.Label
    Friend WithEvents Mnu_Close As System.Windows.Forms.MenuItem
    Friend WithEvents Lbl_Auto_Invest As System.Windows.Forms.Label
    Friend WithEvents TP2_PD As System.Windows.Forms.TextBox
    Friend WithEvents tb0_lbl1 As System.Windows.Forms.Label
    Friend WithEvents Tp0_lbl1 As System.Windows.Forms.Label
    Friend WithEvents Tp0_lbl00 As System.Windows.Forms.Label
    Friend WithEvents TP1_P_Security As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_Currency As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_Auto_cash As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_I_Cash As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_Mode As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_DT As System.Windows.Forms.TextBox
    Friend WithEvents TP1_P_ID As System.Windows.Forms.ComboBox
    Friend WithEvents TP1_P_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB3_SecSR5 As System.Windows.Forms.TextBox
    Friend WithEvents TB3_SecSR3 As System.Windows.Forms.TextBox
    Friend WithEvents TB3_SecSR4 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These initializers run each time a form instance is created, so reopening the form resets
    ''' every value.
    ''' </summary>
    Private i As Integer = 0
    Private Sec_Index As Integer = 1
    Private T_ID As Integer = 0   ' Transaction ID
    ''' <summary>
    ''' Fields typed Decimal keep base-10 amounts exact, so 0.1 plus 0.2 gives exactly 0.3. Fields
    ''' typed Integer can hold only whole numbers.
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

    ' Ltd Intresting Values
    Private L_Action As String = ""
    Private L_Advice As Decimal = 0
    Private L_MRKT_ORDER As Decimal = 0
    Private L_P_Value As Decimal = 0
    Private L_BNK_Intrest As Decimal = 0
    Private L_Commision As Decimal = 0
    Private L_BH_Investor As Decimal = 0
    Private L_Cash_With As Decimal = 0


    ' CashInHand Before Transaction
    Private B4_Cash_InHand As Decimal = 0
    ''' <summary>
    ''' The directory of the running assembly is read once, when the field is initialized.
    ''' </summary>
    Private fullAppPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so fullAppPath and the zeroed fields are
    ''' already set when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only the base Dispose is called, so no extra resources are released here.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
