' Main window of the program: it opens each feature as a modal dialog from the menu and, on load,
' makes sure a Data folder beside the executable holds every file those features read.
' ValidateXMLDataFiles checks each expected file and calls a writer only for the ones that are
' missing, so existing user data is never overwritten. Three writers build XML with XmlDocument:
' the portfolio file with one sample portfolio, and two empty template files. The other two
' writers load one of those templates into a DataSet, replace its blank row with seeded rows and
' save the result as a data file, so each template must be written before the data file built from
' it. Three shared fields keep values at class level, reachable without a MainFrm instance.
Imports System.Text
Imports System.Xml
Imports System.IO
Imports System.Text.UTF8Encoding
Imports System.Reflection.Assembly
Public Class MainFrm

    ''' <summary>
    ''' InitializeComponent must run before anything touches the menu items, because the Handles
    ''' clauses below are wired to controls it creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shared, so all instances and any other code read and write the same three values; IRate
    ''' starts as the text "0.00", not a number.
    ''' </summary>
    Public Shared IRate As String = "0.00"
    Public Shared ISymbol As String = ""
    Public Shared CFrm_IRate As Boolean = False
    ''' <summary>
    ''' Load runs before the window can take input, so the Data files are checked and created before
    ''' any menu item can open a form.
    ''' </summary>
    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgBox("Welcome to Aimotionless Investment Manager (AIM)")
        ValidateXMLDataFiles()
    End Sub
    ''' <summary>
    ''' Application.Exit closes all open forms and ends the message loop, not only this window.
    ''' </summary>
    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Each menu handler follows one pattern: create the dialog, show it modally so this window
    ''' waits until it closes, then drop the local reference.
    ''' </summary>
    Private Sub Mnu_AboutAims_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_AboutAims.Click
        Dim frm_AboutAims As New FrmAbout
        frm_AboutAims.ShowDialog()
        frm_AboutAims = Nothing
    End Sub


    Private Sub Mnu_CP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_CP.Click
        Dim Frm_CreatePortfolio As New Frm_CP
        Frm_CreatePortfolio.ShowDialog()
        Frm_CreatePortfolio = Nothing
    End Sub

    ''' <summary>
    ''' Only this handler guards its dialog: an exception from constructing or showing the view form
    ''' is caught here instead of ending the program.
    ''' </summary>
    Private Sub Mnu_PU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_PU.Click
        Try
            Dim Frm_Portfolio_View As New Frm_PV
            Frm_Portfolio_View.ShowDialog()
            Frm_Portfolio_View = Nothing
        Catch ex As Exception
            ' Convert.ToString on an exception gives its full ToString text, so the message
            ' includes the type, message and stack trace.
            Common_Func.DisplayMessage("Aims Internal Error as : " & System.Convert.ToString(ex), Common_Func.enMessage.ErrorMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Location includes the executable's file name, and GetDirectoryName strips it. The Data
    ''' folder therefore sits beside the program.
    ''' </summary>
    Private fullAppPath As String = Path.GetDirectoryName(GetExecutingAssembly.Location)
    ''' <summary>
    ''' Order matters: the two template files must exist before P1GT_Data.xml and P1G_Data.xml,
    ''' because their writers open the template named in their second argument.
    ''' </summary>
    Private Sub ValidateXMLDataFiles()
        'create data directory in case not created

        If Not Directory.Exists(fullAppPath & "\Data\") Then
            ' The field fullAppPath is set when the form is constructed, so it is ready here even
            ' on first run.
            Directory.CreateDirectory(fullAppPath & "\Data\")
        End If

        'create files in case deleted

        Dim FilePath As String
        ' Every name below is joined to this prefix, which already ends in a backslash.
        Dim xdbase As String = fullAppPath & "\Data\"


        ' Each block repeats one rule: a file is written only when File.Exists is false, so a
        ' deleted file is rebuilt and a present one, even if emptied by the user, is left alone.
        FilePath = xdbase & "USR_P_Data.xml"

        If Not File.Exists(FilePath) Then
            Write_USR_P_Data_XML(FilePath)
        End If
        ' The template name written here must match the one passed to Write_P1G_Data_SCHEMA_XML
        ' below, or the later open fails.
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
            ' The second argument is the template created a few lines above; if that file were
            ' missing the FileStream open would throw.
            Write_P1GT_Data_SCHEMA_XML(FilePath, xdbase & "PGT_Data_SCEMA.xml")
        End If

        FilePath = xdbase & "P1G_Data.xml"

        If Not File.Exists(FilePath) Then
            ' Same pattern as above, built from the graph template instead of the transaction
            ' template.
            Write_P1G_Data_SCHEMA_XML(FilePath, xdbase & "PG_Data_SCEMA.xml")
        End If
        FilePath = xdbase & "lstidx.dat"

        If Not File.Exists(FilePath) Then
            ' File.Create creates or truncates the file and returns an open stream, which is
            ' closed right after the write.
            Dim fs As FileStream = File.Create(FilePath)
            ' GetBytes does not emit the byte order mark, even though the encoding is built with
            ' it enabled, so the file holds the single byte of the character 1.
            Dim info As Byte() = New UTF8Encoding(True).GetBytes("1")
            fs.Write(info, 0, info.Length)
            fs.Close()
        End If
    End Sub
    ''' <summary>
    ''' Builds the portfolio file with one sample portfolio and one matching detail record; both use
    ''' ID 1 so they refer to each other.
    ''' </summary>
    Private Sub Write_USR_P_Data_XML(ByVal FilePath As String)

        Dim xdoc As New XmlDocument
        '*************************
        ' Insert an xml declaration, a comment, and create a root node.
        '*************************
        Dim xdec As XmlDeclaration = xdoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")
        Dim xcom As XmlComment = xdoc.CreateComment("Created By Aims")
        ' Main_Portfolio becomes the document root; Portfolio and Portfolio_Details are both
        ' direct children of it.
        Dim xroot As XmlElement = xdoc.CreateElement("Main_Portfolio")

        '*************************
        ' Create child nodes
        '*************************
        Dim xRecord As XmlElement = xdoc.CreateElement("Portfolio")
        Dim xChild_PID As XmlElement = xdoc.CreateElement("Portfolio_ID")
        Dim xChild_PI_DT As XmlElement = xdoc.CreateElement("Portfolio_DT")
        Dim xChild_PI_Name As XmlElement = xdoc.CreateElement("Portfolio_Name")
        Dim xChild_PI_SID As XmlElement = xdoc.CreateElement("Portfolio_Security")
        Dim xChild_PI_Cash As XmlElement = xdoc.CreateElement("Portfolio_I_Cash")
        Dim xChild_PI_STR As XmlElement = xdoc.CreateElement("Portfolio_STK_Rate")
        Dim xChild_PI_CMSN As XmlElement = xdoc.CreateElement("Portfolio_Commision")
        Dim xChild_PI_MODE As XmlElement = xdoc.CreateElement("Portfolio_Mode")
        Dim xChild_PI_DESCRIPTION As XmlElement = xdoc.CreateElement("Portfolio_Description")
        Dim xChild_PI_Currency As XmlElement = xdoc.CreateElement("Portfolio_Currency")
        Dim xChild_PI_AutoInvest As XmlElement = xdoc.CreateElement("Portfolio_Auto_Invest")
        Dim xChild_Pg1_daily_Detail As XmlElement = xdoc.CreateElement("Portfolio_Details")
        Dim Pg_P1_ID As XmlElement = xdoc.CreateElement("Portfolio_ID")
        Dim Pg_Secrty_P1_ID As XmlElement = xdoc.CreateElement("Portfolio_Security_ID")
        Dim Pg_Secrty_P1_DT As XmlElement = xdoc.CreateElement("Portfolio_Security_DT")
        Dim Pg_Secrty_P1_name As XmlElement = xdoc.CreateElement("Portfolio_Security_Name")
        Dim Pg_Secrty_P1_RATE As XmlElement = xdoc.CreateElement("Portfolio_Security_Rate")

        '*************************
        ' Assemble the tree
        '*************************
        xdoc.InsertBefore(xdec, xdoc.DocumentElement)
        ' On an empty document DocumentElement is Nothing, so the InsertBefore above appends the
        ' declaration as the first node; the comment and then the root follow it, keeping the
        ' declaration first as XML requires.
        xdoc.InsertAfter(xcom, xdec)
        xdoc.InsertAfter(xroot, xcom)

        ' Child order here fixes the element order in the saved record.
        xroot.AppendChild(xRecord)
        xRecord.AppendChild(xChild_PID)
        xRecord.AppendChild(xChild_PI_DT)
        xRecord.AppendChild(xChild_PI_Name)
        xRecord.AppendChild(xChild_PI_SID)
        xRecord.AppendChild(xChild_PI_Cash)
        xRecord.AppendChild(xChild_PI_STR)
        xRecord.AppendChild(xChild_PI_CMSN)
        xRecord.AppendChild(xChild_PI_MODE)
        xRecord.AppendChild(xChild_PI_DESCRIPTION)
        xRecord.AppendChild(xChild_PI_Currency)
        xRecord.AppendChild(xChild_PI_AutoInvest)

        ' Portfolio_Details is a sibling of Portfolio, not a child of it.
        xroot.AppendChild(xChild_Pg1_daily_Detail)
        xChild_Pg1_daily_Detail.AppendChild(Pg_P1_ID)
        xChild_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_ID)
        xChild_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_DT)
        xChild_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_name)
        xChild_Pg1_daily_Detail.AppendChild(Pg_Secrty_P1_RATE)


        'insert values
        xChild_PID.InnerText = "1"
        ' The MMMM pattern gives the full month name; the P1G and P1GT writers use MMM, the
        ' abbreviated name, so the date text differs between files.
        xChild_PI_DT.InnerText = Format(Now, "dd-MMMM-yyyy")
        xChild_PI_Name.InnerText = "Robert Lichello's Model"
        xChild_PI_SID.InnerText = "1"
        ' Starting cash 10000 at rate 10 lines up with the P1G seed row, where half the cash buys
        ' 500 shares at 10.
        xChild_PI_Cash.InnerText = "10000"
        xChild_PI_STR.InnerText = "10"
        xChild_PI_CMSN.InnerText = "0"
        xChild_PI_MODE.InnerText = "1"
        xChild_PI_DESCRIPTION.InnerText = "Aims Demo Portfolio"
        xChild_PI_Currency.InnerText = "US Dollars.USD"
        xChild_PI_AutoInvest.InnerText = "0"

        Pg_P1_ID.InnerText = "1"
        Pg_Secrty_P1_ID.InnerText = "1"
        ' Copies the text just set, so both records carry the same date string even if the clock
        ' passes midnight between lines.
        Pg_Secrty_P1_DT.InnerText = xChild_PI_DT.InnerText
        Pg_Secrty_P1_name.InnerText = "RLM"
        Pg_Secrty_P1_RATE.InnerText = "10"

        ' Save overwrites any file at FilePath; the caller only calls this when the file is
        ' absent.
        xdoc.Save(FilePath)
        xdoc = Nothing
    End Sub
    ''' <summary>
    ''' Writes a template with one PORTFOLIO_GRAPH record whose columns are all blank;
    ''' Write_P1G_Data_SCHEMA_XML later reads it to get the column set.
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
        Dim xRecord As XmlElement = xdoc.CreateElement("PORTFOLIO_GRAPH")
        ' These element names become DataSet column names on reading, so the names assigned in
        ' Write_P1G_Data_SCHEMA_XML must match them exactly.
        Dim xChild_PGID As XmlElement = xdoc.CreateElement("PORTFOLIO_ID")
        Dim xChild_PGSN As XmlElement = xdoc.CreateElement("SN")
        Dim xChild_PG_T_ID As XmlElement = xdoc.CreateElement("TRANS_ID")
        Dim xChild_PG_T_DT As XmlElement = xdoc.CreateElement("TRANS_DT")
        Dim xChild_PG_S_RT As XmlElement = xdoc.CreateElement("TRANS_RATE")
        Dim xChild_PG_STK_V As XmlElement = xdoc.CreateElement("STK_VALUE")
        Dim xChild_PG_SAFE As XmlElement = xdoc.CreateElement("SAFE")
        Dim xChild_PG_SHR_O As XmlElement = xdoc.CreateElement("SHR_OWNED")
        Dim xChild_PG_SHR_B_O As XmlElement = xdoc.CreateElement("SHR_BOT")
        Dim xChild_PG_SHR_S_O As XmlElement = xdoc.CreateElement("SHR_SOLD")
        Dim xChild_PG_CASH As XmlElement = xdoc.CreateElement("CASH")
        Dim xChild_PG_PVC As XmlElement = xdoc.CreateElement("PORTFOLIO_CONTROL")
        Dim xChild_PG_SELL_BUY As XmlElement = xdoc.CreateElement("BUY_SELL_HOLD")
        Dim xChild_PG_ADVICE As XmlElement = xdoc.CreateElement("ADVICE")
        Dim xChild_PG_MO As XmlElement = xdoc.CreateElement("MRKT_ORDER")
        Dim xChild_PG_MOB As XmlElement = xdoc.CreateElement("MRKT_ORDER_BELOW")
        Dim xChild_PG_PV As XmlElement = xdoc.CreateElement("PORTFOLIO_VALUE")
        Dim xChild_PG_BI As XmlElement = xdoc.CreateElement("BANK_INTREST")
        Dim xChild_PG_C As XmlElement = xdoc.CreateElement("COMMISION")
        Dim xChild_LSI_PV As XmlElement = xdoc.CreateElement("LSI_PORTFOLIO_VALUE")
        Dim xChild_PG_PVCW As XmlElement = xdoc.CreateElement("PORTFOLIO_Cash_Withdraw")
        Dim xChild_PG_AMIC As XmlElement = xdoc.CreateElement("Aim_More_Cash")

        '*************************
        ' Assemble the tree
        '*************************
        xdoc.InsertBefore(xdec, xdoc.DocumentElement)
        xdoc.InsertAfter(xcom, xdec)
        xdoc.InsertAfter(xroot, xcom)
        xroot.AppendChild(xRecord)

        xRecord.AppendChild(xChild_PGID)
        xRecord.AppendChild(xChild_PGSN)
        xRecord.AppendChild(xChild_PG_T_ID)
        xRecord.AppendChild(xChild_PG_T_DT)
        xRecord.AppendChild(xChild_PG_S_RT)
        xRecord.AppendChild(xChild_PG_STK_V)
        xRecord.AppendChild(xChild_PG_SAFE)
        xRecord.AppendChild(xChild_PG_SHR_O)
        xRecord.AppendChild(xChild_PG_SHR_B_O)
        xRecord.AppendChild(xChild_PG_SHR_S_O)
        xRecord.AppendChild(xChild_PG_CASH)
        xRecord.AppendChild(xChild_PG_PVC)
        xRecord.AppendChild(xChild_PG_SELL_BUY)
        xRecord.AppendChild(xChild_PG_ADVICE)
        xRecord.AppendChild(xChild_PG_MO)
        xRecord.AppendChild(xChild_PG_MOB)
        xRecord.AppendChild(xChild_PG_PV)
        xRecord.AppendChild(xChild_PG_BI)
        xRecord.AppendChild(xChild_PG_C)
        xRecord.AppendChild(xChild_LSI_PV)
        xRecord.AppendChild(xChild_PG_PVCW)
        xRecord.AppendChild(xChild_PG_AMIC)
        'insert values
        xChild_PGID.InnerText = ""
        ' Every field is left blank; the record only fixes the structure.
        xChild_PGSN.InnerText = ""
        xChild_PG_T_ID.InnerText = ""
        xChild_PG_T_DT.InnerText = ""
        xChild_PG_S_RT.InnerText = ""
        xChild_PG_STK_V.InnerText = ""
        xChild_PG_SAFE.InnerText = ""
        xChild_PG_SHR_O.InnerText = ""
        xChild_PG_SHR_B_O.InnerText = ""
        xChild_PG_SHR_S_O.InnerText = ""
        xChild_PG_CASH.InnerText = ""
        xChild_PG_PVC.InnerText = ""
        xChild_PG_SELL_BUY.InnerText = ""
        xChild_PG_ADVICE.InnerText = ""
        xChild_PG_MO.InnerText = ""
        xChild_PG_MOB.InnerText = ""
        xChild_PG_PV.InnerText = ""
        xChild_PG_BI.InnerText = ""
        xChild_PG_C.InnerText = ""
        xChild_LSI_PV.InnerText = ""
        xChild_PG_PVCW.InnerText = ""
        xChild_PG_AMIC.InnerText = ""

        ' Saved under the name that ValidateXMLDataFiles passes on as the template path.
        xdoc.Save(FilePath)
        xdoc = Nothing
    End Sub
    ''' <summary>
    ''' Writes the transaction template: one blank PORTFOLIO_TRANS record and one blank
    ''' PORTFOLIO_TRANS_DETAIL record, both direct children of the root, with no text set on any
    ''' element.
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
        Dim xRecord As XmlElement = xdoc.CreateElement("PORTFOLIO_TRANS")
        Dim xChild_PPID As XmlElement = xdoc.CreateElement("PORTFOLIO_ID")
        Dim xChild_PT_ID As XmlElement = xdoc.CreateElement("TRANS_ID")
        Dim xChild_PT_R As XmlElement = xdoc.CreateElement("TRANS_RATE")
        Dim xChild_PT_CMSN As XmlElement = xdoc.CreateElement("TR_COMMISION")
        Dim xChild_PT_ADDC As XmlElement = xdoc.CreateElement("TR_ADD_CASH")
        Dim xChild_PT_WDRWC As XmlElement = xdoc.CreateElement("TR_Withdraw_CASH")
        Dim xChild_PT_ATINV As XmlElement = xdoc.CreateElement("TR_Auto_Invest")
        Dim xChild_PT_PMOWC As XmlElement = xdoc.CreateElement("TR_More_Invested_Cash")
        'Create transaction Details
        Dim xDetail As XmlElement = xdoc.CreateElement("PORTFOLIO_TRANS_DETAIL")
        ' PORTFOLIO_ID and TRANS_ID appear in both record kinds, which lets a detail row be
        ' matched to its transaction row.
        Dim xChild_PPID_PTII As XmlElement = xdoc.CreateElement("PORTFOLIO_ID")
        Dim xChild_PTI_ID As XmlElement = xdoc.CreateElement("TRANS_ID")
        Dim xChild_T_DT As XmlElement = xdoc.CreateElement("TRANS_DT")
        Dim xChild_T_SIDt As XmlElement = xdoc.CreateElement("SYMBOL_ID")
        Dim xChild_T_Sname As XmlElement = xdoc.CreateElement("SYMBOL_NAME")
        Dim xChild_T_Srate As XmlElement = xdoc.CreateElement("SYMBOL_RATE")
        '*************************
        ' Assemble the tree
        '*************************
        xdoc.InsertBefore(xdec, xdoc.DocumentElement)
        xdoc.InsertAfter(xcom, xdec)
        xdoc.InsertAfter(xroot, xcom)

        xroot.AppendChild(xRecord)
        xRecord.AppendChild(xChild_PPID)
        xRecord.AppendChild(xChild_PT_ID)
        xRecord.AppendChild(xChild_PT_R)
        xRecord.AppendChild(xChild_PT_CMSN)
        xRecord.AppendChild(xChild_PT_ADDC)
        xRecord.AppendChild(xChild_PT_WDRWC)
        xRecord.AppendChild(xChild_PT_ATINV)
        xRecord.AppendChild(xChild_PT_PMOWC)

        '*************************
        ' create transaction detail
        '*************************
        xroot.AppendChild(xDetail)
        xDetail.AppendChild(xChild_PPID_PTII)
        xDetail.AppendChild(xChild_PTI_ID)
        xDetail.AppendChild(xChild_T_DT)
        xDetail.AppendChild(xChild_T_SIDt)
        xDetail.AppendChild(xChild_T_Sname)
        xDetail.AppendChild(xChild_T_Srate)
        ' Saved without values; Write_P1GT_Data_SCHEMA_XML relies on exactly one row per record
        ' kind.
        xdoc.Save(FilePath)
        xdoc = Nothing
    End Sub
    ''' <summary>
    ''' Parameters are untyped and so are Object; the CStr calls convert them to strings where a
    ''' path is needed.
    ''' </summary>
    Private Sub Write_P1GT_Data_SCHEMA_XML(ByVal FilePath, ByVal SchFilePath)
        Dim data As New DataSet
        Dim r As DataRow
        ' FileMode.Open throws if the template is absent, which is why ValidateXMLDataFiles writes
        ' the templates first.
        Dim fs1 As New FileStream(CStr(SchFilePath), FileMode.Open)
        Dim r1 As New XmlTextReader(fs1)
        ' ReadXml infers one table for each repeated record element, with one column per child
        ' element, and loads the template's single blank record as row 0 of each table.
        data.ReadXml(r1)
        ' Removing row 0 leaves each table empty, with only its columns, before the seeded rows
        ' are added.
        data.Tables("PORTFOLIO_TRANS").Rows.RemoveAt(0)
        data.Tables("PORTFOLIO_TRANS_DETAIL").Rows.RemoveAt(0)

        r = data.Tables("PORTFOLIO_TRANS").NewRow()
        ' Inferred columns are string typed, so numbers assigned here are stored as their text,
        ' for example 10 becomes "10".
        r("PORTFOLIO_ID") = 1
        r("TRANS_ID") = 0
        r("TRANS_RATE") = 10
        r("TR_COMMISION") = 0
        r("TR_ADD_CASH") = 0
        r("TR_Withdraw_CASH") = 0
        r("TR_Auto_Invest") = 0
        r("TR_More_Invested_Cash") = 0
        data.Tables("PORTFOLIO_TRANS").Rows.Add(r)
        r = Nothing
        r = data.Tables("PORTFOLIO_TRANS_DETAIL").NewRow()
        r("PORTFOLIO_ID") = 1
        r("TRANS_ID") = 0
        ' Date text matches the P1G seed row format but not the portfolio file, which uses the
        ' full month name.
        r("TRANS_DT") = Format(Now, "dd-MMM-yyyy")
        r("SYMBOL_ID") = 1
        r("SYMBOL_NAME") = "RLM"
        r("SYMBOL_RATE") = 10
        data.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(r)
        r = Nothing
        ' WriteXml writes the whole DataSet, both tables, to the data file; the template itself is
        ' left unchanged.
        data.WriteXml(CStr(FilePath))
        data.Clear()
        data = Nothing
        ' The reader and stream stay open until here, so the template stays locked for the whole
        ' method.
        r1.Close()
        fs1.Close()
    End Sub
    ''' <summary>
    ''' Same steps as the transaction writer, but with the single PORTFOLIO_GRAPH table and one
    ''' seeded starting row.
    ''' </summary>
    Private Sub Write_P1G_Data_SCHEMA_XML(ByVal FilePath, ByVal SchFilePath)
        Dim data As New DataSet
        Dim r As DataRow
        Dim fs1 As New FileStream(CStr(SchFilePath), FileMode.Open)
        Dim r1 As New XmlTextReader(fs1)
        data.ReadXml(r1)
        ' Drops the template's blank row so the seeded row is the only one saved.
        data.Tables("PORTFOLIO_GRAPH").Rows.RemoveAt(0)
        r = data.Tables("PORTFOLIO_GRAPH").NewRow()
        r("PORTFOLIO_ID") = 1
        r("SN") = 1
        r("TRANS_ID") = 0
        r("TRANS_DT") = Format(Now, "dd-MMM-yyyy")
        r("TRANS_RATE") = 10
        ' Stock value 5000 equals 500 shares owned times the rate of 10, all bought in this first
        ' row.
        r("STK_VALUE") = 5000
        r("SAFE") = 500
        r("SHR_OWNED") = 500
        r("SHR_BOT") = 500
        r("SHR_SOLD") = 0
        ' Cash 5000 plus stock 5000 gives the PORTFOLIO_VALUE of 10000 below, the starting cash in
        ' the portfolio file.
        r("CASH") = 5000
        r("PORTFOLIO_CONTROL") = 5000
        r("BUY_SELL_HOLD") = "Buy"
        r("ADVICE") = 0
        r("MRKT_ORDER") = 0
        r("MRKT_ORDER_BELOW") = 0
        ' Equals STK_VALUE plus CASH, 5000 + 5000.
        r("PORTFOLIO_VALUE") = 10000
        r("BANK_INTREST") = 22
        r("COMMISION") = 0
        r("LSI_PORTFOLIO_VALUE") = 1000
        r("PORTFOLIO_Cash_Withdraw") = 0
        r("Aim_More_Cash") = 0

        ' The row must be added to the table before WriteXml, or the saved file would hold only
        ' the empty table.
        data.Tables("PORTFOLIO_GRAPH").Rows.Add(r)
        data.WriteXml(CStr(FilePath))
        data.Clear()
        data = Nothing
        r = Nothing
        r1.Close()
        fs1.Close()
    End Sub

    ''' <summary>
    ''' Opens the analyzer modally, like the other menu handlers.
    ''' </summary>
    Private Sub Mnu_AimsAnalyzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_AimsAnalyzer.Click
        Dim Frm_Analyzer As New FRM_Analyzer
        Frm_Analyzer.ShowDialog()
        Frm_Analyzer = Nothing
    End Sub


    ''' <summary>
    ''' Opens the export and import dialog modally; this window waits until it closes.
    ''' </summary>
    Private Sub MnuExp_Imp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExp_Imp.Click
        Dim Frm_Export_Import As New Frm_Exp_Imp
        Frm_Export_Import.ShowDialog()
        Frm_Export_Import = Nothing
    End Sub

    ''' <summary>
    ''' Opens the report form modally and drops the reference once it closes.
    ''' </summary>
    Private Sub MnuRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRpt.Click
        Dim Frm_Report As New RPT_Frm
        Frm_Report.ShowDialog()
        Frm_Report = Nothing
    End Sub


End Class
