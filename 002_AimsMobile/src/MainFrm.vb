Imports System.Text
Imports System.Xml
Imports System.IO
Imports System.Text.UTF8Encoding
Imports System.Reflection.Assembly
''' <summary>
''' Main window. On load it greets the user, then makes sure the Data folder and its default XML
''' files exist before any menu screen can read them.
''' </summary>
Public Class MainFrm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shared fields, so every form sees the same value. The rate is kept as text, starting at
    ''' "0.00".
    ''' </summary>
    Public Shared IRate As String = "0.00"
    Public Shared ISymbol As String = ""
    Public Shared CFrm_IRate As Boolean = False
    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MsgBox blocks until dismissed, so the data files are checked only after the greeting
        ' closes.
        MsgBox("Welcome to Aimotionless Investment Manager (AIM)")
        ValidateXMLDataFiles()
    End Sub
    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click
        ' The designer hides the control box and minimize box, so this menu item is the way out of
        ' the app.
        Application.Exit()
    End Sub

    Private Sub Mnu_AboutAims_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_AboutAims.Click
        Dim frm_AboutAims As New FrmAbout
        ' ShowDialog blocks until the screen closes, so only one screen runs at a time over the
        ' data files.
        frm_AboutAims.ShowDialog()
        frm_AboutAims = Nothing
    End Sub


    Private Sub Mnu_CP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_CP.Click
        Dim Frm_CreatePortfolio As New Frm_CP
        Frm_CreatePortfolio.ShowDialog()
        Frm_CreatePortfolio = Nothing
    End Sub

    Private Sub Mnu_PU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_PU.Click
        Try
            Dim Frm_Portfolio_View As New Frm_PV
            Frm_Portfolio_View.ShowDialog()
            Frm_Portfolio_View = Nothing
        Catch ex As Exception
            ' Only the update screen is wrapped here. Any exception it raises is shown as a
            ' message, with the full exception text, instead of ending the app.
            Common_Func.DisplayMessage("Aims Internal Error as : " & System.Convert.ToString(ex), Common_Func.enMessage.ErrorMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Location includes the executable's file name, and GetDirectoryName strips it. The Data
    ''' folder therefore sits beside the program.
    ''' </summary>
    Private fullAppPath As String = Path.GetDirectoryName(GetExecutingAssembly.Location)
    ''' <summary>
    ''' Recreates only the files that are missing. Existing files are left untouched, even if their
    ''' content is damaged. The order matters: each schema template must be written before the data
    ''' file that reads it.
    ''' </summary>
    Private Sub ValidateXMLDataFiles()
        'create data directory in case not created

        If Not Directory.Exists(fullAppPath & "\Data\") Then
            Directory.CreateDirectory(fullAppPath & "\Data\")
        End If

        'create files in case deleted

        Dim FilePath As String
        Dim xdbase As String = fullAppPath & "\Data\"


        FilePath = xdbase & "USR_P_Data.xml"

        If Not File.Exists(FilePath) Then
            Write_USR_P_Data_XML(FilePath)
        End If
        FilePath = xdbase & "PG_Data_SCEMA.xml"

        If Not File.Exists(FilePath) Then
            Write_PG_Data_SCHEMA_XML(FilePath)
        End If

        FilePath = xdbase & "PGT_Data_SCEMA.xml"

        If Not File.Exists(FilePath) Then
            Write_PGT_Data_SCHEMA_XML(FilePath)
        End If

        FilePath = xdbase & "P1GT_Data.xml"

        If Not File.Exists(FilePath) Then
            ' Builds P1GT_Data.xml from PGT_Data_SCEMA.xml, which the step above guarantees
            ' exists.
            Write_P1GT_Data_SCHEMA_XML(FilePath, xdbase & "PGT_Data_SCEMA.xml")
        End If

        FilePath = xdbase & "P1G_Data.xml"

        If Not File.Exists(FilePath) Then
            ' Builds P1G_Data.xml from PG_Data_SCEMA.xml, which is written earlier in this method.
            Write_P1G_Data_SCHEMA_XML(FilePath, xdbase & "PG_Data_SCEMA.xml")
        End If
        FilePath = xdbase & "lstidx.dat"

        If Not File.Exists(FilePath) Then
            Dim fs As FileStream = File.Create(FilePath)
            ' GetBytes does not emit the UTF-8 byte order mark. The file therefore holds only the
            ' single character "1".
            Dim info As Byte() = New UTF8Encoding(True).GetBytes("1")
            fs.Write(info, 0, info.Length)
            fs.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes the user portfolio file: one demo Portfolio with ID 1, and one Portfolio_Details
    ''' entry pointing at it.
    ''' </summary>
    Private Sub Write_USR_P_Data_XML(ByVal FilePath As String)

        Dim xdoc As New XmlDocument
        '*************************
        ' Insert an xml declaration, a comment, and create a root node.
        '*************************
        Dim xdec As XmlDeclaration = xdoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")
        Dim xcom As XmlComment = xdoc.CreateComment("Created By Aims")
        Dim xroot As XmlElement = xdoc.CreateElement("Main_Portfolio")

        '*************************
        ' Create child nodes
        '*************************
        Dim xoptiona As XmlElement = xdoc.CreateElement("Portfolio")
        Dim xoptionaChile_PID As XmlElement = xdoc.CreateElement("Portfolio_ID")
        Dim xoptionaChile_PI_DT As XmlElement = xdoc.CreateElement("Portfolio_DT")
        Dim xoptionaChile_PI_Name As XmlElement = xdoc.CreateElement("Portfolio_Name")
        Dim xoptionaChile_PI_SID As XmlElement = xdoc.CreateElement("Portfolio_Security")
        Dim xoptionaChile_PI_Cash As XmlElement = xdoc.CreateElement("Portfolio_I_Cash")
        Dim xoptionaChile_PI_STR As XmlElement = xdoc.CreateElement("Portfolio_STK_Rate")
        Dim xoptionaChile_PI_CMSN As XmlElement = xdoc.CreateElement("Portfolio_Commision")
        Dim xoptionaChile_PI_MODE As XmlElement = xdoc.CreateElement("Portfolio_Mode")
        Dim xoptionaChile_PI_DESCRIPTION As XmlElement = xdoc.CreateElement("Portfolio_Description")
        Dim xoptionaChile_PI_Currency As XmlElement = xdoc.CreateElement("Portfolio_Currency")
        Dim xoptionaChile_PI_AutoInvest As XmlElement = xdoc.CreateElement("Portfolio_Auto_Invest")
        Dim xoptionaChile_Pg1_daily_Detail As XmlElement = xdoc.CreateElement("Portfolio_Details")
        Dim Pg_P1_ID As XmlElement = xdoc.CreateElement("Portfolio_ID")
        Dim Pg_Secrty_P1_ID As XmlElement = xdoc.CreateElement("Portfolio_Security_ID")
        Dim Pg_Secrty_P1_DT As XmlElement = xdoc.CreateElement("Portfolio_Security_DT")
        Dim Pg_Secrty_P1_name As XmlElement = xdoc.CreateElement("Portfolio_Security_Name")
        Dim Pg_Secrty_P1_RATE As XmlElement = xdoc.CreateElement("Portfolio_Security_Rate")

        '*************************
        ' Assemble the tree
        '*************************
        xdoc.InsertBefore(xdec, xdoc.DocumentElement)
        ' DocumentElement is Nothing in a new document, so the declaration becomes the first node.
        ' The comment goes after it, then the root.
        xdoc.InsertAfter(xcom, xdec)
        xdoc.InsertAfter(xroot, xcom)

        xroot.AppendChild(xoptiona)
        xoptiona.AppendChild(xoptionaChile_PID)
        xoptiona.AppendChild(xoptionaChile_PI_DT)
        xoptiona.AppendChild(xoptionaChile_PI_Name)
        xoptiona.AppendChild(xoptionaChile_PI_SID)
        xoptiona.AppendChild(xoptionaChile_PI_Cash)
        xoptiona.AppendChild(xoptionaChile_PI_STR)
        xoptiona.AppendChild(xoptionaChile_PI_CMSN)
        xoptiona.AppendChild(xoptionaChile_PI_MODE)
        xoptiona.AppendChild(xoptionaChile_PI_DESCRIPTION)
        xoptiona.AppendChild(xoptionaChile_PI_Currency)
        xoptiona.AppendChild(xoptionaChile_PI_AutoInvest)

        xroot.AppendChild(xoptionaChile_Pg1_daily_Detail)
        xoptionaChile_Pg1_daily_Detail.AppendChild(Pg_P1_ID)
        xoptionaChile_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_ID)
        xoptionaChile_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_DT)
        xoptionaChile_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_name)
        xoptionaChile_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_RATE)


        'insert values
        xoptionaChile_PID.InnerText = "1"
        ' Uses the full month name in the current culture. The data files built below use the
        ' abbreviated "dd-MMM-yyyy" form, so any code reading dates must accept both.
        xoptionaChile_PI_DT.InnerText = Format(Now, "dd-MMMM-yyyy")
        xoptionaChile_PI_Name.InnerText = "Robert Lichello's Model"
        xoptionaChile_PI_SID.InnerText = "1"
        xoptionaChile_PI_Cash.InnerText = "10000"
        xoptionaChile_PI_STR.InnerText = "10"
        xoptionaChile_PI_CMSN.InnerText = "0"
        xoptionaChile_PI_MODE.InnerText = "1"
        xoptionaChile_PI_DESCRIPTION.InnerText = "Aims Demo Portfolio"
        xoptionaChile_PI_Currency.InnerText = "US Dollars.USD"
        xoptionaChile_PI_AutoInvest.InnerText = "0"

        Pg_P1_ID.InnerText = "1"
        Pg_Secrty_P1_ID.InnerText = "1"
        ' Copied from the portfolio date, so the two dates always match.
        Pg_Secrty_P1_DT.InnerText = xoptionaChile_PI_DT.InnerText
        Pg_Secrty_P1_name.InnerText = "RLM"
        Pg_Secrty_P1_RATE.InnerText = "10"

        xdoc.Save(FilePath)
        xdoc = Nothing
    End Sub
    ''' <summary>
    ''' Writes the graph template: one PORTFOLIO_GRAPH record whose children are all empty. When
    ''' read into a DataSet, each child becomes a column, and the record becomes the single
    ''' placeholder row.
    ''' </summary>
    Private Sub Write_PG_Data_SCHEMA_XML(ByVal FilePath As String)
        Dim xdoc As New XmlDocument

        '*************************
        ' Insert an xml declaration, a comment, and create a root node.
        '*************************
        Dim xdec As XmlDeclaration = xdoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")
        Dim xcom As XmlComment = xdoc.CreateComment("Created By Aims")
        Dim xroot As XmlElement = xdoc.CreateElement("MAIN_PORTFOLIO_GRAPH")

        '*************************
        ' Create child nodes
        '*************************
        Dim xoptiona As XmlElement = xdoc.CreateElement("PORTFOLIO_GRAPH")
        Dim xoptionaChile_PGID As XmlElement = xdoc.CreateElement("PORTFOLIO_ID")
        Dim xoptionaChile_PGSN As XmlElement = xdoc.CreateElement("SN")
        Dim xoptionaChile_PG_T_ID As XmlElement = xdoc.CreateElement("TRANS_ID")
        Dim xoptionaChile_PG_T_DT As XmlElement = xdoc.CreateElement("TRANS_DT")
        Dim xoptionaChile_PG_S_RT As XmlElement = xdoc.CreateElement("TRANS_RATE")
        Dim xoptionaChile_PG_STK_V As XmlElement = xdoc.CreateElement("STK_VALUE")
        Dim xoptionaChile_PG_SAFE As XmlElement = xdoc.CreateElement("SAFE")
        Dim xoptionaChile_PG_SHR_O As XmlElement = xdoc.CreateElement("SHR_OWNED")
        Dim xoptionaChile_PG_SHR_B_O As XmlElement = xdoc.CreateElement("SHR_BOT")
        Dim xoptionaChile_PG_SHR_S_O As XmlElement = xdoc.CreateElement("SHR_SOLD")
        Dim xoptionaChile_PG_CASH As XmlElement = xdoc.CreateElement("CASH")
        Dim xoptionaChile_PG_PVC As XmlElement = xdoc.CreateElement("PORTFOLIO_CONTROL")
        Dim xoptionaChile_PG_SELL_BUY As XmlElement = xdoc.CreateElement("BUY_SELL_HOLD")
        Dim xoptionaChile_PG_ADVICE As XmlElement = xdoc.CreateElement("ADVICE")
        Dim xoptionaChile_PG_MO As XmlElement = xdoc.CreateElement("MRKT_ORDER")
        Dim xoptionaChile_PG_MOB As XmlElement = xdoc.CreateElement("MRKT_ORDER_BELOW")
        Dim xoptionaChile_PG_PV As XmlElement = xdoc.CreateElement("PORTFOLIO_VALUE")
        Dim xoptionaChile_PG_BI As XmlElement = xdoc.CreateElement("BANK_INTREST")
        Dim xoptionaChile_PG_C As XmlElement = xdoc.CreateElement("COMMISION")
        Dim xoptionaChile_LSI_PV As XmlElement = xdoc.CreateElement("LSI_PORTFOLIO_VALUE")
        Dim xoptionaChile_PG_PVCW As XmlElement = xdoc.CreateElement("PORTFOLIO_Cash_Withdraw")
        Dim xoptionaChile_PG_AMIC As XmlElement = xdoc.CreateElement("Aim_More_Cash")

        '*************************
        ' Assemble the tree
        '*************************
        xdoc.InsertBefore(xdec, xdoc.DocumentElement)
        xdoc.InsertAfter(xcom, xdec)
        xdoc.InsertAfter(xroot, xcom)
        xroot.AppendChild(xoptiona)

        xoptiona.AppendChild(xoptionaChile_PGID)
        xoptiona.AppendChild(xoptionaChile_PGSN)
        xoptiona.AppendChild(xoptionaChile_PG_T_ID)
        xoptiona.AppendChild(xoptionaChile_PG_T_DT)
        xoptiona.AppendChild(xoptionaChile_PG_S_RT)
        xoptiona.AppendChild(xoptionaChile_PG_STK_V)
        xoptiona.AppendChild(xoptionaChile_PG_SAFE)
        xoptiona.AppendChild(xoptionaChile_PG_SHR_O)
        xoptiona.AppendChild(xoptionaChile_PG_SHR_B_O)
        xoptiona.AppendChild(xoptionaChile_PG_SHR_S_O)
        xoptiona.AppendChild(xoptionaChile_PG_CASH)
        xoptiona.AppendChild(xoptionaChile_PG_PVC)
        xoptiona.AppendChild(xoptionaChile_PG_SELL_BUY)
        xoptiona.AppendChild(xoptionaChile_PG_ADVICE)
        xoptiona.AppendChild(xoptionaChile_PG_MO)
        xoptiona.AppendChild(xoptionaChile_PG_MOB)
        xoptiona.AppendChild(xoptionaChile_PG_PV)
        xoptiona.AppendChild(xoptionaChile_PG_BI)
        xoptiona.AppendChild(xoptionaChile_PG_C)
        xoptiona.AppendChild(xoptionaChile_LSI_PV)
        xoptiona.AppendChild(xoptionaChile_PG_PVCW)
        xoptiona.AppendChild(xoptionaChile_PG_AMIC)
        'insert values
        xoptionaChile_PGID.InnerText = ""
        xoptionaChile_PGSN.InnerText = ""
        xoptionaChile_PG_T_ID.InnerText = ""
        xoptionaChile_PG_T_DT.InnerText = ""
        xoptionaChile_PG_S_RT.InnerText = ""
        xoptionaChile_PG_STK_V.InnerText = ""
        xoptionaChile_PG_SAFE.InnerText = ""
        xoptionaChile_PG_SHR_O.InnerText = ""
        xoptionaChile_PG_SHR_B_O.InnerText = ""
        xoptionaChile_PG_SHR_S_O.InnerText = ""
        xoptionaChile_PG_CASH.InnerText = ""
        xoptionaChile_PG_PVC.InnerText = ""
        xoptionaChile_PG_SELL_BUY.InnerText = ""
        xoptionaChile_PG_ADVICE.InnerText = ""
        xoptionaChile_PG_MO.InnerText = ""
        xoptionaChile_PG_MOB.InnerText = ""
        xoptionaChile_PG_PV.InnerText = ""
        xoptionaChile_PG_BI.InnerText = ""
        xoptionaChile_PG_C.InnerText = ""
        xoptionaChile_LSI_PV.InnerText = ""
        xoptionaChile_PG_PVCW.InnerText = ""
        xoptionaChile_PG_AMIC.InnerText = ""

        xdoc.Save(FilePath)
        xdoc = Nothing
    End Sub
    ''' <summary>
    ''' Writes the transaction template with two record types, PORTFOLIO_TRANS and
    ''' PORTFOLIO_TRANS_DETAIL. Each child element name becomes a column that
    ''' Write_P1GT_Data_SCHEMA_XML fills by name.
    ''' </summary>
    Private Sub Write_PGT_Data_SCHEMA_XML(ByVal FilePath As String)
        Dim xdoc As New XmlDocument

        '*************************
        ' Insert an xml declaration, a comment, and create a root node.
        '*************************
        Dim xdec As XmlDeclaration = xdoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")
        Dim xcom As XmlComment = xdoc.CreateComment("Created By Aims")
        Dim xroot As XmlElement = xdoc.CreateElement("MAIN_PORTFOLIO_TRANS")

        '*************************
        ' Create child nodes
        '*************************
        Dim xoptiona As XmlElement = xdoc.CreateElement("PORTFOLIO_TRANS")
        Dim xoptionaChile_PPID As XmlElement = xdoc.CreateElement("PORTFOLIO_ID")
        Dim xoptionaChile_PT_ID As XmlElement = xdoc.CreateElement("TRANS_ID")
        Dim xoptionaChile_PT_R As XmlElement = xdoc.CreateElement("TRANS_RATE")
        Dim xoptionaChile_PT_CMSN As XmlElement = xdoc.CreateElement("TR_COMMISION")
        Dim xoptionaChile_PT_ADDC As XmlElement = xdoc.CreateElement("TR_ADD_CASH")
        Dim xoptionaChile_PT_WDRWC As XmlElement = xdoc.CreateElement("TR_Withdraw_CASH")
        Dim xoptionaChile_PT_ATINV As XmlElement = xdoc.CreateElement("TR_Auto_Invest")
        Dim xoptionaChile_PT_PMOWC As XmlElement = xdoc.CreateElement("TR_More_Invested_Cash")
        'Create transaction Details
        Dim xoptiono As XmlElement = xdoc.CreateElement("PORTFOLIO_TRANS_DETAIL")
        Dim xoptionaChile_PPID_PTII As XmlElement = xdoc.CreateElement("PORTFOLIO_ID")
        Dim xoptionaChile_PTI_ID As XmlElement = xdoc.CreateElement("TRANS_ID")
        Dim xoptionaChile_T_DT As XmlElement = xdoc.CreateElement("TRANS_DT")
        Dim xoptionaChile_T_SIDt As XmlElement = xdoc.CreateElement("SYMBOL_ID")
        Dim xoptionaChile_T_Sname As XmlElement = xdoc.CreateElement("SYMBOL_NAME")
        Dim xoptionaChile_T_Srate As XmlElement = xdoc.CreateElement("SYMBOL_RATE")
        '*************************
        ' Assemble the tree
        '*************************
        xdoc.InsertBefore(xdec, xdoc.DocumentElement)
        xdoc.InsertAfter(xcom, xdec)
        xdoc.InsertAfter(xroot, xcom)

        xroot.AppendChild(xoptiona)
        xoptiona.AppendChild(xoptionaChile_PPID)
        xoptiona.AppendChild(xoptionaChile_PT_ID)
        xoptiona.AppendChild(xoptionaChile_PT_R)
        xoptiona.AppendChild(xoptionaChile_PT_CMSN)
        xoptiona.AppendChild(xoptionaChile_PT_ADDC)
        xoptiona.AppendChild(xoptionaChile_PT_WDRWC)
        xoptiona.AppendChild(xoptionaChile_PT_ATINV)
        xoptiona.AppendChild(xoptionaChile_PT_PMOWC)

        '*************************
        ' create transaction detail
        '*************************
        xroot.AppendChild(xoptiono)
        xoptiono.AppendChild(xoptionaChile_PPID_PTII)
        xoptiono.AppendChild(xoptionaChile_PTI_ID)
        xoptiono.AppendChild(xoptionaChile_T_DT)
        xoptiono.AppendChild(xoptionaChile_T_SIDt)
        xoptiono.AppendChild(xoptionaChile_T_Sname)
        xoptiono.AppendChild(xoptionaChile_T_Srate)
        xdoc.Save(FilePath)
        xdoc = Nothing
    End Sub
    ''' <summary>
    ''' Parameters are untyped, so they arrive as Object and are converted with CStr before use.
    ''' </summary>
    Private Sub Write_P1GT_Data_SCHEMA_XML(ByVal FilePath, ByVal SchFilePath)
        Dim data As New DataSet
        Dim r As DataRow
        ' FileMode.Open throws if the schema file is absent.
        Dim fs1 As New FileStream(CStr(SchFilePath), FileMode.Open)
        Dim r1 As New XmlTextReader(fs1)
        ' ReadXml infers the tables and columns from the template, giving one row per table from
        ' its empty record.
        data.ReadXml(r1)
        ' Drops the template's empty placeholder row so the data file holds only the seeded rows.
        ' RemoveAt(0) throws if the table has no rows.
        data.Tables("PORTFOLIO_TRANS").Rows.RemoveAt(0)
        data.Tables("PORTFOLIO_TRANS_DETAIL").Rows.RemoveAt(0)

        r = data.Tables("PORTFOLIO_TRANS").NewRow()
        r("PORTFOLIO_ID") = 1
        r("TRANS_ID") = 0
        r("TRANS_RATE") = 10
        r("TR_COMMISION") = 0
        r("TR_ADD_CASH") = 0
        r("TR_Withdraw_CASH") = 0
        r("TR_Auto_Invest") = 0
        r("TR_More_Invested_Cash") = 0
        ' TRANS_ID 0 marks the opening transaction. The detail row below uses the same
        ' PORTFOLIO_ID and TRANS_ID.
        data.Tables("PORTFOLIO_TRANS").Rows.Add(r)
        r = Nothing
        r = data.Tables("PORTFOLIO_TRANS_DETAIL").NewRow()
        r("PORTFOLIO_ID") = 1
        r("TRANS_ID") = 0
        r("TRANS_DT") = Format(Now, "dd-MMM-yyyy")
        r("SYMBOL_ID") = 1
        r("SYMBOL_NAME") = "RLM"
        r("SYMBOL_RATE") = 10
        data.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(r)
        r = Nothing
        ' Writes the data only, without an inline schema, since WriteXml defaults to ignoring the
        ' schema.
        data.WriteXml(CStr(FilePath))
        data.Clear()
        data = Nothing
        r1.Close()
        fs1.Close()
    End Sub
    ''' <summary>
    ''' Seeds the graph data file with one opening row for portfolio 1, using the graph template's
    ''' columns.
    ''' </summary>
    Private Sub Write_P1G_Data_SCHEMA_XML(ByVal FilePath, ByVal SchFilePath)
        Dim data As New DataSet
        Dim r As DataRow
        Dim fs1 As New FileStream(CStr(SchFilePath), FileMode.Open)
        Dim r1 As New XmlTextReader(fs1)
        data.ReadXml(r1)
        ' Removes the empty placeholder row from the template; this throws if there is none.
        data.Tables("PORTFOLIO_GRAPH").Rows.RemoveAt(0)
        r = data.Tables("PORTFOLIO_GRAPH").NewRow()
        r("PORTFOLIO_ID") = 1
        r("SN") = 1
        r("TRANS_ID") = 0
        r("TRANS_DT") = Format(Now, "dd-MMM-yyyy")
        r("TRANS_RATE") = 10
        ' STK_VALUE = SHR_OWNED × TRANS_RATE, so 500 × 10 = 5000.
        r("STK_VALUE") = 5000
        r("SAFE") = 500
        r("SHR_OWNED") = 500
        r("SHR_BOT") = 500
        r("SHR_SOLD") = 0
        ' CASH is the demo's initial cash minus the stock bought: 10000 − 5000 = 5000.
        r("CASH") = 5000
        ' Equal to the opening stock value, 5000.
        r("PORTFOLIO_CONTROL") = 5000
        r("BUY_SELL_HOLD") = "Buy"
        r("ADVICE") = 0
        r("MRKT_ORDER") = 0
        r("MRKT_ORDER_BELOW") = 0
        ' Stock plus cash: 5000 + 5000 = 10000, matching Portfolio_I_Cash in USR_P_Data.xml.
        r("PORTFOLIO_VALUE") = 10000
        r("BANK_INTREST") = 22
        r("COMMISION") = 0
        r("LSI_PORTFOLIO_VALUE") = 1000
        r("PORTFOLIO_Cash_Withdraw") = 0
        r("Aim_More_Cash") = 0

        data.Tables("PORTFOLIO_GRAPH").Rows.Add(r)
        data.WriteXml(CStr(FilePath))
        data.Clear()
        data = Nothing
        r = Nothing
        r1.Close()
        fs1.Close()
    End Sub

    Private Sub Mnu_AimsAnalyzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_AimsAnalyzer.Click
        Dim Frm_Analyzer As New FRM_Analyzer
        Frm_Analyzer.ShowDialog()
        Frm_Analyzer = Nothing
    End Sub


    Private Sub MnuExp_Imp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExp_Imp.Click
        Dim Frm_Export_Import As New Frm_Exp_Imp
        Frm_Export_Import.ShowDialog()
        Frm_Export_Import = Nothing
    End Sub

    Private Sub MnuRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRpt.Click
        Dim Frm_Report As New RPT_Frm
        Frm_Report.ShowDialog()
        Frm_Report = Nothing
    End Sub


End Class
