' Declares the analyzer form's shared text fields, its per-instance working values, its
' constructor, its cleanup and its designer control fields. The shared fields are public and
' static, so all form instances and any other code read and write one common copy of each. The
' constructor hooks unhandled UI-thread exceptions to OnThreadException and then builds the
' controls. Dispose releases the designer component container before the base form cleans up.
Imports System.IO
Imports System.Data.SQLClient


Partial Public Class Frm_ALZ
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Each shared value is stored as a String that starts empty, so amounts, periods and choices
    ''' are all held as text and the last writer wins across instances.
    ''' </summary>
    Public Shared G_P_Name As String = "" ' Passes Portfolio Name 
    Public Shared G_Data_FileName As String = ""   ' Passes Historial Data File Path 
    Public Shared G_Int_Cash As String = ""  ' Passes Starting Cash 
    Public Shared G_Auto_Invest As String = ""   '  Passes Reinvest Cash Choice 
    Public Shared G_Mode As String = "" ' Passes Strategy variables 
    Public Shared G_P_Start_Period As String = ""   ' Passes Analysis Start Period 
    Public Shared G_P_End_Period As String = ""   ' Passes Analysis End Period 
    Public Shared G_More_Invested_Cash As String = "" ' Passes total Reinvested Cash 
    Public Shared G_Aims_Profit_Loss As String = ""  'Passes AIMS Investment Profit / Loss
    Public Shared G_Aims_Simple_Return As String = ""
    Public Shared G_Aims_Annual_Return As String = ""
    Public Shared G_Aims_PV As String = ""
    Public Shared G_BH_PV As String = ""
    Public Shared G_BH_Shares_Owned As String = ""
    Public Shared G_Aims_Shares_Owned As String = ""
    Public Shared G_BH_Profit_Loss As String = ""
    Public Shared G_BH_Simple_Return As String = ""
    Public Shared G_BH_Annual_Return As String = ""
    Public Shared G_Aims_Total_Invested_Cash As String = ""
    Public Shared G_P_Month_Analyzed As String = ""
    ''' <summary>
    ''' Starts at 0 for every new instance of the form.
    ''' </summary>
    Dim ErrNumber As Integer = 0
    ''' <summary>
    ''' Built by string concatenation when the instance is created: a startup folder of C:\App gives
    ''' C:\App\AnalyzerData.txt.
    ''' </summary>
    Dim FilePath As String = Application.StartupPath & "\AnalyzerData.txt"
    ''' <summary>
    ''' These Decimal fields start at zero for each instance, and Decimal keeps base-10 sums exact
    ''' where Double would round.
    ''' </summary>
    Dim Tbot As Decimal = 0
    Dim TSold As Decimal = 0
    Dim TPV As Decimal = 0
    Dim TMIC As Decimal = 0

    Public Sub New()
        MyBase.New()

        ' Application.ThreadException is a shared event raised for unhandled exceptions on the
        ' Windows Forms UI thread, so every construction of this form adds one more subscription
        ' to OnThreadException.
        AddHandler Application.ThreadException, AddressOf OnThreadException

        '
        ' The Me.InitializeComponent call is required for the Windows Form
        ' Designer support.
        '
        Me.InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when disposing is False, as
        ' during finalization, they are left alone.
        If disposing Then
            ' The container stays Nothing when the designer created no components that need it, so
            ' the check avoids a null call.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base form always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and the controls are created
    ''' and assigned in InitializeComponent.
    ''' </summary>
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents G1LBL2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents G2 As System.Windows.Forms.GroupBox
    Friend WithEvents RD0 As System.Windows.Forms.RadioButton
    Friend WithEvents RD1 As System.Windows.Forms.RadioButton
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BTN_New As System.Windows.Forms.Button
    Friend WithEvents BTN_Internet_symbol As System.Windows.Forms.Button
    Friend WithEvents Symbol As System.Windows.Forms.TextBox
    Friend WithEvents IntCash As System.Windows.Forms.TextBox
    Friend WithEvents DataFile As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Buy_Chk As System.Windows.Forms.CheckBox
    Friend WithEvents G3 As System.Windows.Forms.GroupBox
    Friend WithEvents G4 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents BTN_Close As System.Windows.Forms.Button
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Lbl4 As System.Windows.Forms.Label
    Friend WithEvents Lbl5 As System.Windows.Forms.Label
    Friend WithEvents Lbl6 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Help As System.Windows.Forms.RichTextBox
    Friend WithEvents Lbl9 As System.Windows.Forms.Label
    Friend WithEvents Lbl10 As System.Windows.Forms.Label
    Friend WithEvents Lbl14 As System.Windows.Forms.Label
    Friend WithEvents Lbl13 As System.Windows.Forms.Label
    Friend WithEvents BTN_Internet As System.Windows.Forms.Button
    Friend WithEvents Lbl_Import As System.Windows.Forms.Label
    Friend WithEvents Lbl15 As System.Windows.Forms.Label
    Friend WithEvents LBL_Tip As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BTNRpt As System.Windows.Forms.Button
    Friend WithEvents RptDet As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl0 As System.Windows.Forms.Label
    Friend WithEvents Lbl00 As System.Windows.Forms.Label
End Class
