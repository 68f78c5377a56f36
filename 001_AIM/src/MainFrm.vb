' Top-level window of the portfolio application. At load it reads the application type from the
' registry. It then makes sure the Data folder under the startup path holds five XML files,
' seeding any missing one with an empty template or a demo portfolio. The seed writers either
' build a document node by node with XmlDocument or write a fixed XML string as bytes; none of
' them reads an existing file. Most menu handlers open one dialog modally, dispose it when it
' closes, and report any exception through Common_Func.DisplayMessage. AimType, set at load,
' decides whether two of those menus show FrmAppType instead of their usual form.
#Region "Imports"
Imports System.IO
Imports System.Text
#End Region

Public Class MainFrm

    Public SkinOb As New DMSoft.SkinCrafter
    ''' <summary>
    ''' Public Shared fields exist once per process rather than per form, so any form can read or
    ''' set them through MainFrm without holding this window; of them, only AimType is assigned in
    ''' this class.
    ''' </summary>
    Public Shared IRate As String = "0.00"
    Public Shared ISymbol As String = ""
    Public Shared IsMultiRate As Boolean = False
    Public Shared CFrm_IRate As Boolean = False
    ''' <summary>
    ''' The "0" default stays until MainFrm_Load overwrites it. Both MnuWAPT_Click and
    ''' MnuRpt_P_T_List_Click compare it with "0" as text, so the registry value must be stored in
    ''' exactly that text form to match.
    ''' </summary>
    Public Shared AimType As String = "0"
    Public Shared Rpt_Fired As Boolean = False
    Public Shared RPT_FilePath As String = ""
    Public Shared Data_FilePath As String = ""
    Public Shared RPT_Title As String = ""
    Public Shared RPT_Formula_Text As String = ""
    Public Shared Rpt_Analyzed_Fired As Boolean = False

    ''' <summary>
    ''' Arranges the open MDI child windows; the three layout handlers differ only in the MdiLayout
    ''' value they pass.
    ''' </summary>
    Private Sub mnuCascade_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub mnuTileHorizontal_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuTileVertical_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub mnuWindow_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub 'mnuWindow_Popup

    ''' <summary>
    ''' Runs once as the form loads, so the application type is known and the data files exist
    ''' before the user can pick any menu.
    ''' </summary>
    Private Sub MainFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Threading.Thread.Sleep(1)
        Dim objReg As New CRegistry
        ' The value read from the AppType entry under HKEY_LOCAL_MACHINE is turned into a string
        ' with ToString and replaces the "0" default; how a missing key or value is reported
        ' depends on CRegistry.
        AimType = objReg.ReadValueStr(objReg.HKeyLocalMachine, "Software\LordeLix\Aim", "AppType").ToString
        objReg = Nothing
        ValidateXMLDataFiles()
    End Sub
#Region "Check/Write XML data file"
    ''' <summary>
    ''' Each file is written only when File.Exists reports it absent, so data already saved is never
    ''' overwritten, and deleting one file brings back just its seed on the next start. File names
    ''' are used exactly as written here; renaming one makes the check miss the existing file and
    ''' write a fresh seed beside it.
    ''' </summary>
    Private Sub ValidateXMLDataFiles()

        ' The folder must exist first because every writer below creates a file inside it, and
        ' creating a file in a missing directory throws.
        If System.IO.Directory.Exists(Application.StartupPath & "\Data\") = False Then
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\Data\")
        End If

        Dim FilePath As String = ""
        Dim DataFoldPath As String = Application.StartupPath & "\Data\"

        ' ## For User portfolio details
        FilePath = DataFoldPath & "USR_P_Data.xml"
        ' The user portfolio list seeds one demo portfolio with id 1, the same id that the seeded
        ' transaction and graph files below use.
        If File.Exists(FilePath) = False Then
            Write_USR_P_Data_XML(FilePath)
        End If

        ' ## For Portfolio graph SCHEMA
        FilePath = DataFoldPath & "PG_Data_SCEMA.xml"
        If File.Exists(FilePath) = False Then
            Write_PG_Data_SCHEMA_XML(FilePath)
        End If

        ' ## For Portfolio Trans SCHEMA
        FilePath = DataFoldPath & "PGT_Data_SCEMA.xml"
        If File.Exists(FilePath) = False Then
            Write_PGT_Data_SCHEMA_XML(FilePath)
        End If

        ' ## For Portfolio Trans Data
        FilePath = DataFoldPath & "P1GT_Data.xml"
        If File.Exists(FilePath) = False Then
            Write_P1GT_Data_SCHEMA_XML(FilePath, DataFoldPath & "PGT_Data_SCEMA.xml")
        End If

        ' ## For Portfolio Graph Data
        FilePath = DataFoldPath & "P1G_Data.xml"
        If File.Exists(FilePath) = False Then
            Write_P1G_Data_SCHEMA_XML(FilePath, DataFoldPath & "PG_Data_SCEMA.xml")
        End If

    End Sub

    ''' <summary>
    ''' Builds the portfolio list in memory and saves it once: a declaration, a comment, then root
    ''' Main_Portfolio holding one Portfolio record and one Portfolio_Details record. The demo
    ''' values tie into the other seeds. Starting cash of 10000 and a stock rate of 10 match the
    ''' first transaction rate, and in the first graph row 500 shares at 10 give a stock value of
    ''' 5000, leaving 5000 cash.
    ''' </summary>
    Private Sub Write_USR_P_Data_XML(ByVal FilePath As String)

        Dim xmlDoc As New System.Xml.XmlDocument()

        'Creating an XML declaration section
        Dim xmlDeclaration As System.Xml.XmlDeclaration
        ' Declares version 1.0, UTF-8 and standalone="yes"; the node only appears in the file once
        ' it is inserted into the document below.
        xmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")

        'Create a new nodes.
        'The CreateElement method is used to create a new node
        Dim xmlComments As System.Xml.XmlComment
        Dim xmlElem, xmlElement1, xmlElement2, xmlElement3, xmlElement4, xmlElement5, xmlElement1Details As System.Xml.XmlElement

        'Place a comment in the document. 
        xmlComments = xmlDoc.CreateComment("Created By Aims")

        ' The document is still empty here, so DocumentElement is Nothing and the InsertBefore
        ' call below places the declaration as the first node. The comment and then this root are
        ' placed after it, in that order.
        xmlElem = xmlDoc.CreateElement("Main_Portfolio")

        Dim xmlElement5Portfolio, xmlElement2Portfolio_ID, xmlElementChild1_Portfolio_DT As System.Xml.XmlElement
        Dim xmlElementChild1_Portfolio_Name, xmlElementChild1_Portfolio_Security As System.Xml.XmlElement
        Dim xmlElement2Portfolio_I_Cash, xmlElementChild3_Portfolio_STK_Rate, xmlElement3Portfolio_Commision As System.Xml.XmlElement
        Dim xmlElementChild2_Portfolio_Mode, xmlElementChild2_Portfolio_Description As System.Xml.XmlElement
        Dim xmlElement1Portfolio_Currency, xmlElementChild_Portfolio_Auto_Invest As System.Xml.XmlElement
        xmlElement5Portfolio = xmlDoc.CreateElement("Portfolio")
        xmlElement2Portfolio_ID = xmlDoc.CreateElement("Portfolio_ID")
        xmlElementChild1_Portfolio_DT = xmlDoc.CreateElement("Portfolio_DT")
        xmlElementChild1_Portfolio_Name = xmlDoc.CreateElement("Portfolio_Name")
        xmlElementChild1_Portfolio_Security = xmlDoc.CreateElement("Portfolio_Security")
        xmlElement2Portfolio_I_Cash = xmlDoc.CreateElement("Portfolio_I_Cash")
        xmlElementChild3_Portfolio_STK_Rate = xmlDoc.CreateElement("Portfolio_STK_Rate")
        xmlElement3Portfolio_Commision = xmlDoc.CreateElement("Portfolio_Commision")
        xmlElementChild2_Portfolio_Mode = xmlDoc.CreateElement("Portfolio_Mode")
        xmlElementChild2_Portfolio_Description = xmlDoc.CreateElement("Portfolio_Description")
        xmlElement1Portfolio_Currency = xmlDoc.CreateElement("Portfolio_Currency")
        xmlElementChild_Portfolio_Auto_Invest = xmlDoc.CreateElement("Portfolio_Auto_Invest")
        xmlElement1Details = xmlDoc.CreateElement("Portfolio_Details")
        ' Portfolio_Details has its own Portfolio_ID child so a details record can be matched back
        ' to its Portfolio record by id; both are set to 1 below.
        xmlElement2 = xmlDoc.CreateElement("Portfolio_ID")
        xmlElement3 = xmlDoc.CreateElement("Portfolio_Security_ID")
        xmlElement4 = xmlDoc.CreateElement("Portfolio_Security_DT")
        xmlElement5 = xmlDoc.CreateElement("Portfolio_Security_Name")
        xmlElement1 = xmlDoc.CreateElement("Portfolio_Security_Rate")

        'Insert the XML declaration section before the 
        'root element in the XML document.
        xmlDoc.InsertBefore(xmlDeclaration, xmlDoc.DocumentElement)

        'Insert the comment before the root element.
        xmlDoc.InsertAfter(xmlComments, xmlDeclaration)

        'Root element for the document
        xmlDoc.InsertAfter(xmlElem, xmlComments)

        ' Every value is stored as text, so numbers such as 10000 and 10 carry no type in the file
        ' and readers must parse them.
        xmlElement2Portfolio_ID.InnerText = "1"
        ' The "dd-MMMM-yyyy" pattern writes the full month name from the current culture, so the
        ' stored text depends on the machine's regional settings.
        xmlElementChild1_Portfolio_DT.InnerText = Format(Now, "dd-MMMM-yyyy")
        xmlElementChild1_Portfolio_Name.InnerText = "Robert Lichello's Model"
        xmlElementChild1_Portfolio_Security.InnerText = "1"
        xmlElement2Portfolio_I_Cash.InnerText = "10000"
        xmlElementChild3_Portfolio_STK_Rate.InnerText = "10"
        xmlElement3Portfolio_Commision.InnerText = "0"
        xmlElementChild2_Portfolio_Mode.InnerText = "1"
        xmlElementChild2_Portfolio_Description.InnerText = "Aims Demo Portfolio"
        ' Currency is a single string that joins a display name and a code with a dot.
        xmlElement1Portfolio_Currency.InnerText = "US Dollars.USD"
        xmlElementChild_Portfolio_Auto_Invest.InnerText = "0"

        xmlElement2.InnerText = "1" 'Portfolio_ID
        xmlElement3.InnerText = "1" 'Portfolio_Security_ID
        ' Copies the portfolio date text instead of calling Now again, so both records carry the
        ' same day even if the write runs across midnight.
        xmlElement4.InnerText = xmlElementChild1_Portfolio_DT.InnerText   'Portfolio_Security_DT
        xmlElement5.InnerText = "RLM"  'Portfolio_Security_Name
        xmlElement1.InnerText = "10"  'Portfolio_Security_Rate

        ' The order of the AppendChild calls sets the order of the children in the saved file; a
        ' reader that depends on position needs this order kept.
        xmlElem.AppendChild(xmlElement5Portfolio)
        xmlElement5Portfolio.AppendChild(xmlElement2Portfolio_ID)
        xmlElement5Portfolio.AppendChild(xmlElementChild1_Portfolio_DT)
        xmlElement5Portfolio.AppendChild(xmlElementChild1_Portfolio_Name)
        xmlElement5Portfolio.AppendChild(xmlElementChild1_Portfolio_Security)
        xmlElement5Portfolio.AppendChild(xmlElement2Portfolio_I_Cash)
        xmlElement5Portfolio.AppendChild(xmlElementChild3_Portfolio_STK_Rate)
        xmlElement5Portfolio.AppendChild(xmlElement3Portfolio_Commision)
        xmlElement5Portfolio.AppendChild(xmlElementChild2_Portfolio_Mode)
        xmlElement5Portfolio.AppendChild(xmlElementChild2_Portfolio_Description)
        xmlElement5Portfolio.AppendChild(xmlElement1Portfolio_Currency)
        xmlElement5Portfolio.AppendChild(xmlElementChild_Portfolio_Auto_Invest)
        xmlElem.AppendChild(xmlElement1Details)
        xmlElement1Details.AppendChild(xmlElement2)
        xmlElement1Details.AppendChild(xmlElement3)
        xmlElement1Details.AppendChild(xmlElement4)
        xmlElement1Details.AppendChild(xmlElement5)
        xmlElement1Details.AppendChild(xmlElement1)

        'Save the document to a file and auto-indent the output.

        xmlDoc.Save(FilePath)
        xmlDoc = Nothing
    End Sub


    ''' <summary>
    ''' Writes a template for the graph data file: root MAIN_PORTFOLIO_GRAPH with one
    ''' PORTFOLIO_GRAPH row whose 22 fields are all present but empty. The field names and their
    ''' order are the same as in each row seeded by Write_P1G_Data_SCHEMA_XML, so the template shows
    ''' that file's row layout.
    ''' </summary>
    Private Sub Write_PG_Data_SCHEMA_XML(ByVal FilePath As String)

        Dim xmlDoc As New System.Xml.XmlDocument()

        'Creating an XML declaration section
        Dim xmlDeclaration As System.Xml.XmlDeclaration
        xmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")

        'Create a new nodes.
        'The CreateElement method is used to create a new node
        Dim xmlComments As System.Xml.XmlComment
        Dim xmlElementChild1, xmlElementChild2 As System.Xml.XmlElement
        'Place a comment in the document. 
        xmlComments = xmlDoc.CreateComment("Created By Aims")

        ' Root element; it is placed after the comment below, and the single PORTFOLIO_GRAPH row
        ' is then appended beneath it.
        xmlElementChild2 = xmlDoc.CreateElement("MAIN_PORTFOLIO_GRAPH")


        Dim xmlElement1Portfilo_ID, xmlElement2SN, xmlElement3TRANS_ID, xmlElement4TRANS_DT As System.Xml.XmlElement
        Dim xmlElement5TRANS_RATE, xmlElement6STK_VALUE, xmlElement7SAFE As System.Xml.XmlElement
        Dim xmlElement8SHR_OWNED, xmlElement9SHR_BOT, xmlElement10SHR_SOLD, xmlElement11CASH As System.Xml.XmlElement
        Dim xmlElement12PORTFOLIO_CONTROL, xmlElement13BUY_SELL_HOLD, xmlElement14ADVICE As System.Xml.XmlElement
        Dim xmlElement15MRKT_ORDER, xmlElement16MRKT_ORDER_BELOW, xmlElement17PORTFOLIO_VALUE As System.Xml.XmlElement
        Dim xmlElement18BANK_INTREST, xmlElement19COMMISION, xmlElement20LSI_PORTFOLIO_VALUE As System.Xml.XmlElement
        Dim xmlElement21PORTFOLIO_Cash_Withdraw, xmlElement22Aim_More_Cash As System.Xml.XmlElement

        ' The numbers in the variable names do not decide column order; the AppendChild calls
        ' further down do.
        xmlElementChild1 = xmlDoc.CreateElement("PORTFOLIO_GRAPH")
        xmlElement1Portfilo_ID = xmlDoc.CreateElement("PORTFOLIO_ID")
        xmlElement2SN = xmlDoc.CreateElement("SN")
        xmlElement3TRANS_ID = xmlDoc.CreateElement("TRANS_ID")
        xmlElement4TRANS_DT = xmlDoc.CreateElement("TRANS_DT")
        xmlElement5TRANS_RATE = xmlDoc.CreateElement("TRANS_RATE")
        xmlElement6STK_VALUE = xmlDoc.CreateElement("STK_VALUE")
        xmlElement7SAFE = xmlDoc.CreateElement("SAFE")
        xmlElement8SHR_OWNED = xmlDoc.CreateElement("SHR_OWNED")
        xmlElement9SHR_BOT = xmlDoc.CreateElement("SHR_BOT")
        xmlElement10SHR_SOLD = xmlDoc.CreateElement("SHR_SOLD")
        xmlElement11CASH = xmlDoc.CreateElement("CASH")
        xmlElement12PORTFOLIO_CONTROL = xmlDoc.CreateElement("PORTFOLIO_CONTROL")
        xmlElement13BUY_SELL_HOLD = xmlDoc.CreateElement("BUY_SELL_HOLD")
        xmlElement14ADVICE = xmlDoc.CreateElement("ADVICE")
        xmlElement15MRKT_ORDER = xmlDoc.CreateElement("MRKT_ORDER")
        xmlElement16MRKT_ORDER_BELOW = xmlDoc.CreateElement("MRKT_ORDER_BELOW")
        xmlElement17PORTFOLIO_VALUE = xmlDoc.CreateElement("PORTFOLIO_VALUE")
        xmlElement18BANK_INTREST = xmlDoc.CreateElement("BANK_INTREST")
        xmlElement19COMMISION = xmlDoc.CreateElement("COMMISION")
        xmlElement20LSI_PORTFOLIO_VALUE = xmlDoc.CreateElement("LSI_PORTFOLIO_VALUE")
        xmlElement21PORTFOLIO_Cash_Withdraw = xmlDoc.CreateElement("PORTFOLIO_Cash_Withdraw")
        xmlElement22Aim_More_Cash = xmlDoc.CreateElement("Aim_More_Cash")

        'Insert the XML declaration section before the 
        'root element in the XML document.
        xmlDoc.InsertBefore(xmlDeclaration, xmlDoc.DocumentElement)

        'Insert the comment before the root element.
        xmlDoc.InsertAfter(xmlComments, xmlDeclaration)

        'Root element for the document
        xmlDoc.InsertAfter(xmlElementChild2, xmlComments)

        ' Each field is given an empty text value, so the row names every column while holding no
        ' data.
        xmlElement1Portfilo_ID.InnerText = ""
        xmlElement2SN.InnerText = ""
        xmlElement3TRANS_ID.InnerText = ""
        xmlElement4TRANS_DT.InnerText = ""
        xmlElement5TRANS_RATE.InnerText = ""
        xmlElement6STK_VALUE.InnerText = ""
        xmlElement7SAFE.InnerText = ""
        xmlElement8SHR_OWNED.InnerText = ""
        xmlElement9SHR_BOT.InnerText = ""
        xmlElement10SHR_SOLD.InnerText = ""
        xmlElement11CASH.InnerText = ""
        xmlElement12PORTFOLIO_CONTROL.InnerText = ""
        xmlElement13BUY_SELL_HOLD.InnerText = ""
        xmlElement14ADVICE.InnerText = ""
        xmlElement15MRKT_ORDER.InnerText = ""
        xmlElement16MRKT_ORDER_BELOW.InnerText = ""
        xmlElement17PORTFOLIO_VALUE.InnerText = ""
        xmlElement18BANK_INTREST.InnerText = ""
        xmlElement19COMMISION.InnerText = ""
        xmlElement20LSI_PORTFOLIO_VALUE.InnerText = ""
        xmlElement21PORTFOLIO_Cash_Withdraw.InnerText = ""
        xmlElement22Aim_More_Cash.InnerText = ""

        xmlElementChild2.AppendChild(xmlElementChild1)

        xmlElementChild1.AppendChild(xmlElement1Portfilo_ID)
        xmlElementChild1.AppendChild(xmlElement2SN)
        xmlElementChild1.AppendChild(xmlElement3TRANS_ID)
        xmlElementChild1.AppendChild(xmlElement4TRANS_DT)
        xmlElementChild1.AppendChild(xmlElement5TRANS_RATE)
        xmlElementChild1.AppendChild(xmlElement6STK_VALUE)
        xmlElementChild1.AppendChild(xmlElement7SAFE)
        xmlElementChild1.AppendChild(xmlElement8SHR_OWNED)
        xmlElementChild1.AppendChild(xmlElement9SHR_BOT)
        xmlElementChild1.AppendChild(xmlElement10SHR_SOLD)
        xmlElementChild1.AppendChild(xmlElement11CASH)
        xmlElementChild1.AppendChild(xmlElement12PORTFOLIO_CONTROL)
        xmlElementChild1.AppendChild(xmlElement13BUY_SELL_HOLD)
        xmlElementChild1.AppendChild(xmlElement14ADVICE)
        xmlElementChild1.AppendChild(xmlElement15MRKT_ORDER)
        xmlElementChild1.AppendChild(xmlElement16MRKT_ORDER_BELOW)
        xmlElementChild1.AppendChild(xmlElement17PORTFOLIO_VALUE)
        xmlElementChild1.AppendChild(xmlElement18BANK_INTREST)
        xmlElementChild1.AppendChild(xmlElement19COMMISION)
        xmlElementChild1.AppendChild(xmlElement20LSI_PORTFOLIO_VALUE)
        xmlElementChild1.AppendChild(xmlElement21PORTFOLIO_Cash_Withdraw)
        xmlElementChild1.AppendChild(xmlElement22Aim_More_Cash)
        'Save the document to a file and auto-indent the output.

        xmlDoc.Save(FilePath)
        xmlDoc = Nothing
    End Sub

    ''' <summary>
    ''' Writes the transaction template: under root MAIN_PORTFOLIO_TRANS, one empty PORTFOLIO_TRANS
    ''' record of eight fields and one empty PORTFOLIO_TRANS_DETAIL record of six. The two record
    ''' kinds are siblings, not nested. PORTFOLIO_ID and TRANS_ID appear in both, and in the seeded
    ''' data each transaction and its detail share those two values.
    ''' </summary>
    Private Sub Write_PGT_Data_SCHEMA_XML(ByVal FilePath As String)

        Dim xmlDoc As New System.Xml.XmlDocument()

        'Creating an XML declaration section
        Dim xmlDeclaration As System.Xml.XmlDeclaration
        xmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")

        'Create a new nodes.
        'The CreateElement method is used to create a new node
        Dim xmlComments As System.Xml.XmlComment
        Dim xmlElement, xmlElement1, xmlElement2, xmlElement3, xmlElement4 As System.Xml.XmlElement
        'Place a comment in the document. 
        xmlComments = xmlDoc.CreateComment("Created By Aims")

        xmlElement = xmlDoc.CreateElement("MAIN_PORTFOLIO_TRANS")


        ' The variable numbers do not follow file order. xmlElement24 and xmlElement26 are the
        ' detail record's own PORTFOLIO_ID and TRANS_ID, kept as separate nodes from xmlElement21
        ' and xmlElement23 because an XmlElement can have only one parent.
        Dim xmlElement20, xmlElement21, xmlElement23, xmlElement25, xmlElement35, xmlElement30, xmlElement38, xmlElement27 As System.Xml.XmlElement
        Dim xmlElement28, xmlElement24, xmlElement26, xmlElement29 As System.Xml.XmlElement

        xmlElement1 = xmlDoc.CreateElement("PORTFOLIO_TRANS")
        xmlElement20 = xmlDoc.CreateElement("PORTFOLIO_TRANS_DETAIL")
        xmlElement21 = xmlDoc.CreateElement("PORTFOLIO_ID")
        xmlElement23 = xmlDoc.CreateElement("TRANS_ID")
        xmlElement25 = xmlDoc.CreateElement("TRANS_RATE")
        xmlElement35 = xmlDoc.CreateElement("TR_COMMISION")
        xmlElement30 = xmlDoc.CreateElement("TR_ADD_CASH")
        xmlElement38 = xmlDoc.CreateElement("TR_Withdraw_CASH")
        xmlElement27 = xmlDoc.CreateElement("TR_Auto_Invest")
        xmlElement28 = xmlDoc.CreateElement("TR_More_Invested_Cash")
        xmlElement24 = xmlDoc.CreateElement("PORTFOLIO_ID")
        xmlElement26 = xmlDoc.CreateElement("TRANS_ID")
        xmlElement29 = xmlDoc.CreateElement("TRANS_DT")

        xmlElement2 = xmlDoc.CreateElement("SYMBOL_ID")
        xmlElement3 = xmlDoc.CreateElement("SYMBOL_NAME")
        xmlElement4 = xmlDoc.CreateElement("SYMBOL_RATE")

        'Insert the XML declaration section before the 
        'root element in the XML document.
        xmlDoc.InsertBefore(xmlDeclaration, xmlDoc.DocumentElement)

        'Insert the comment before the root element.
        xmlDoc.InsertAfter(xmlComments, xmlDeclaration)

        'Root element for the document
        xmlDoc.InsertAfter(xmlElement, xmlComments)

        ' No InnerText is set in this method, so every field is saved with no content.
        xmlElement.AppendChild(xmlElement1)
        xmlElement1.AppendChild(xmlElement21)
        xmlElement1.AppendChild(xmlElement23)
        xmlElement1.AppendChild(xmlElement25)
        xmlElement1.AppendChild(xmlElement35)
        xmlElement1.AppendChild(xmlElement30)
        xmlElement1.AppendChild(xmlElement38)
        xmlElement1.AppendChild(xmlElement27)
        xmlElement1.AppendChild(xmlElement28)

        xmlElement.AppendChild(xmlElement20)
        xmlElement20.AppendChild(xmlElement24)
        xmlElement20.AppendChild(xmlElement26)
        xmlElement20.AppendChild(xmlElement29)
        xmlElement20.AppendChild(xmlElement2)
        xmlElement20.AppendChild(xmlElement3)
        xmlElement20.AppendChild(xmlElement4)

        'Save the document to a file and auto-indent the output.

        xmlDoc.Save(FilePath)
        xmlDoc = Nothing
    End Sub

    ''' <summary>
    ''' Seeds the demo transactions for portfolio 1 from a fixed string rather than through
    ''' XmlDocument: twelve PORTFOLIO_TRANS records with TRANS_ID 0 to 11, followed by twelve
    ''' PORTFOLIO_TRANS_DETAIL records. Each detail's SYMBOL_RATE equals the TRANS_RATE of the
    ''' transaction with the same TRANS_ID; for example, TRANS_ID 3 has rate 4 in both.
    ''' </summary>
    Private Sub Write_P1GT_Data_SCHEMA_XML(ByVal FilePath As String, ByVal SchFilePath As String)
        ' Field names and their order match the template from Write_PGT_Data_SCHEMA_XML. The
        ' declaration has no encoding attribute, so an XML reader takes the bytes as UTF-8, which
        ' is what the write below produces.
        Dim str_xmlDoc As String = "<?xml version=""1.0"" standalone=""yes""?><MAIN_PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>0</TRANS_ID><TRANS_RATE>10</TRANS_RATE><TR_COMMISION>0.00</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>1</TRANS_ID><TRANS_RATE>8</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>2</TRANS_ID><TRANS_RATE>5</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>3</TRANS_ID><TRANS_RATE>4</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>4</TRANS_ID><TRANS_RATE>5</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>5</TRANS_ID><TRANS_RATE>8</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>6</TRANS_ID><TRANS_RATE>10</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>7</TRANS_ID><TRANS_RATE>8</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>8</TRANS_ID><TRANS_RATE>5</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>9</TRANS_ID><TRANS_RATE>4</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>10</TRANS_ID><TRANS_RATE>5</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>11</TRANS_ID><TRANS_RATE>8</TRANS_RATE><TR_COMMISION>0</TR_COMMISION><TR_ADD_CASH>0</TR_ADD_CASH><TR_Withdraw_CASH>0</TR_Withdraw_CASH><TR_Auto_Invest>0</TR_Auto_Invest><TR_More_Invested_Cash>0</TR_More_Invested_Cash></PORTFOLIO_TRANS><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>0</TRANS_ID><TRANS_DT>1-Jan-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>10</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>1</TRANS_ID><TRANS_DT>1-Feb-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>8</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>2</TRANS_ID><TRANS_DT>1-Mar-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>5</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>3</TRANS_ID><TRANS_DT>1-Apr-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>4</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>4</TRANS_ID><TRANS_DT>1-May-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>5</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>5</TRANS_ID><TRANS_DT>1-Jun-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>8</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>6</TRANS_ID><TRANS_DT>1-Jul-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>10</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>7</TRANS_ID><TRANS_DT>1-Aug-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>8</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>8</TRANS_ID><TRANS_DT>1-Sep-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>5</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>9</TRANS_ID><TRANS_DT>1-Oct-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>4</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>10</TRANS_ID><TRANS_DT>1-Nov-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>5</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL><PORTFOLIO_TRANS_DETAIL><PORTFOLIO_ID>1</PORTFOLIO_ID><TRANS_ID>11</TRANS_ID><TRANS_DT>1-Dec-06</TRANS_DT><SYMBOL_ID>0</SYMBOL_ID><SYMBOL_NAME>RLM</SYMBOL_NAME><SYMBOL_RATE>8</SYMBOL_RATE></PORTFOLIO_TRANS_DETAIL></MAIN_PORTFOLIO_TRANS>"

        ' File.Create truncates a file that already exists. ValidateXMLDataFiles only calls this
        ' when the file is absent.
        Dim fs As FileStream = File.Create(FilePath.ToString)
        ' GetBytes returns only the encoded text; the True flag governs the encoding's preamble,
        ' which GetBytes does not include, so the file starts directly with the declaration.
        Dim info As Byte() = New UTF8Encoding(True).GetBytes(str_xmlDoc)

        'Add text to the file
        fs.Write(info, 0, info.Length)
        ' Flush and Close write the bytes out and release the handle, so other code can open the
        ' file as soon as ValidateXMLDataFiles returns.
        fs.Flush()
        fs.Close()

    End Sub

    ''' <summary>
    ''' Seeds the demo graph for portfolio 1: twelve PORTFOLIO_GRAPH rows, SN 1 to 12 paired with
    ''' TRANS_ID 0 to 11, with TRANS_RATE values that follow the seeded transactions. From SN 2 on,
    ''' STK_VALUE is the previous row's SHR_OWNED times the current rate, SAFE is a tenth of
    ''' STK_VALUE rounded to a whole number, and PORTFOLIO_VALUE is STK_VALUE plus CASH. For SN 3,
    ''' 575 shares at 5 give 2875, SAFE 288, and 2875 plus 4400 cash gives 7275.
    ''' </summary>
    Private Sub Write_P1G_Data_SCHEMA_XML(ByVal FilePath As String, ByVal SchFilePath As String)
        ' SHR_OWNED is the previous count plus SHR_BOT minus SHR_SOLD: at SN 6, 1492 less 424 sold
        ' gives 1068. BUY_SELL_HOLD reads Buy or Sell by whichever of the two is non-zero, and
        ' Hold when both are zero. LSI_PORTFOLIO_VALUE is 1000 times TRANS_RATE, which is the
        ' 10000 starting cash held wholly as shares at the first rate of 10.
        Dim str_xmlDoc As String = "<?xml version=""1.0"" standalone=""yes""?><MAIN_PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>1</SN><TRANS_ID>0</TRANS_ID><TRANS_DT>1-Jan-06</TRANS_DT><TRANS_RATE>10</TRANS_RATE><STK_VALUE>5000</STK_VALUE><SAFE>500</SAFE><SHR_OWNED>500</SHR_OWNED><SHR_BOT>500</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>5000</CASH><PORTFOLIO_CONTROL>5000</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Buy</BUY_SELL_HOLD><ADVICE>0</ADVICE><MRKT_ORDER>0</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>10000</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0.00</COMMISION><LSI_PORTFOLIO_VALUE>10000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>2</SN><TRANS_ID>1</TRANS_ID><TRANS_DT>1-Feb-06</TRANS_DT><TRANS_RATE>8</TRANS_RATE><STK_VALUE>4000</STK_VALUE><SAFE>400</SAFE><SHR_OWNED>575</SHR_OWNED><SHR_BOT>75</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>5000</CASH><PORTFOLIO_CONTROL>5300</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Buy</BUY_SELL_HOLD><ADVICE>1000</ADVICE><MRKT_ORDER>600</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>9000</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>8000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>3</SN><TRANS_ID>2</TRANS_ID><TRANS_DT>1-Mar-06</TRANS_DT><TRANS_RATE>5</TRANS_RATE><STK_VALUE>2875</STK_VALUE><SAFE>288</SAFE><SHR_OWNED>1002</SHR_OWNED><SHR_BOT>427</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>4400</CASH><PORTFOLIO_CONTROL>6369</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Buy</BUY_SELL_HOLD><ADVICE>2425</ADVICE><MRKT_ORDER>2137</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>7275</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>5000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>4</SN><TRANS_ID>3</TRANS_ID><TRANS_DT>1-Apr-06</TRANS_DT><TRANS_RATE>4</TRANS_RATE><STK_VALUE>4008</STK_VALUE><SAFE>401</SAFE><SHR_OWNED>1492</SHR_OWNED><SHR_BOT>490</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>2265</CASH><PORTFOLIO_CONTROL>7349</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Buy</BUY_SELL_HOLD><ADVICE>2361</ADVICE><MRKT_ORDER>1960</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>6273</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>4000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>5</SN><TRANS_ID>4</TRANS_ID><TRANS_DT>1-May-06</TRANS_DT><TRANS_RATE>5</TRANS_RATE><STK_VALUE>7460</STK_VALUE><SAFE>746</SAFE><SHR_OWNED>1492</SHR_OWNED><SHR_BOT>0</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>305</CASH><PORTFOLIO_CONTROL>7349</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Hold</BUY_SELL_HOLD><ADVICE>111</ADVICE><MRKT_ORDER>0</MRKT_ORDER><MRKT_ORDER_BELOW>-635</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>7765</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>5000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>6</SN><TRANS_ID>5</TRANS_ID><TRANS_DT>1-Jun-06</TRANS_DT><TRANS_RATE>8</TRANS_RATE><STK_VALUE>11936</STK_VALUE><SAFE>1194</SAFE><SHR_OWNED>1068</SHR_OWNED><SHR_BOT>0</SHR_BOT><SHR_SOLD>424</SHR_SOLD><CASH>305</CASH><PORTFOLIO_CONTROL>7349</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Sell</BUY_SELL_HOLD><ADVICE>4587</ADVICE><MRKT_ORDER>3393</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>12241</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>8000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>7</SN><TRANS_ID>6</TRANS_ID><TRANS_DT>1-Jul-06</TRANS_DT><TRANS_RATE>10</TRANS_RATE><STK_VALUE>10680</STK_VALUE><SAFE>1068</SAFE><SHR_OWNED>842</SHR_OWNED><SHR_BOT>0</SHR_BOT><SHR_SOLD>226</SHR_SOLD><CASH>3697</CASH><PORTFOLIO_CONTROL>7349</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Sell</BUY_SELL_HOLD><ADVICE>3331</ADVICE><MRKT_ORDER>2263</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>14377</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>10000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>8</SN><TRANS_ID>7</TRANS_ID><TRANS_DT>1-Aug-06</TRANS_DT><TRANS_RATE>8</TRANS_RATE><STK_VALUE>6736</STK_VALUE><SAFE>674</SAFE><SHR_OWNED>842</SHR_OWNED><SHR_BOT>0</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>5957</CASH><PORTFOLIO_CONTROL>7349</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Hold</BUY_SELL_HOLD><ADVICE>613</ADVICE><MRKT_ORDER>0</MRKT_ORDER><MRKT_ORDER_BELOW>-61</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>12693</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>8000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>9</SN><TRANS_ID>8</TRANS_ID><TRANS_DT>1-Sep-06</TRANS_DT><TRANS_RATE>5</TRANS_RATE><STK_VALUE>4210</STK_VALUE><SAFE>421</SAFE><SHR_OWNED>1385</SHR_OWNED><SHR_BOT>543</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>5957</CASH><PORTFOLIO_CONTROL>8708</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Buy</BUY_SELL_HOLD><ADVICE>3139</ADVICE><MRKT_ORDER>2718</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>10167</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>5000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>10</SN><TRANS_ID>9</TRANS_ID><TRANS_DT>1-Oct-06</TRANS_DT><TRANS_RATE>4</TRANS_RATE><STK_VALUE>5540</STK_VALUE><SAFE>554</SAFE><SHR_OWNED>2038</SHR_OWNED><SHR_BOT>653</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>3242</CASH><PORTFOLIO_CONTROL>10015</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Buy</BUY_SELL_HOLD><ADVICE>3168</ADVICE><MRKT_ORDER>2614</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>8782</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>4000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>11</SN><TRANS_ID>10</TRANS_ID><TRANS_DT>1-Nov-06</TRANS_DT><TRANS_RATE>5</TRANS_RATE><STK_VALUE>10190</STK_VALUE><SAFE>1019</SAFE><SHR_OWNED>2038</SHR_OWNED><SHR_BOT>0</SHR_BOT><SHR_SOLD>0</SHR_SOLD><CASH>630</CASH><PORTFOLIO_CONTROL>10015</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Hold</BUY_SELL_HOLD><ADVICE>175</ADVICE><MRKT_ORDER>0</MRKT_ORDER><MRKT_ORDER_BELOW>-844</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>10820</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>5000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH><PORTFOLIO_GRAPH><PORTFOLIO_ID>1</PORTFOLIO_ID><SN>12</SN><TRANS_ID>11</TRANS_ID><TRANS_DT>1-Dec-06</TRANS_DT><TRANS_RATE>8</TRANS_RATE><STK_VALUE>16304</STK_VALUE><SAFE>1630</SAFE><SHR_OWNED>1456</SHR_OWNED><SHR_BOT>0</SHR_BOT><SHR_SOLD>582</SHR_SOLD><CASH>630</CASH><PORTFOLIO_CONTROL>10015</PORTFOLIO_CONTROL><BUY_SELL_HOLD>Sell</BUY_SELL_HOLD><ADVICE>6289</ADVICE><MRKT_ORDER>4659</MRKT_ORDER><MRKT_ORDER_BELOW>0</MRKT_ORDER_BELOW><PORTFOLIO_VALUE>16934</PORTFOLIO_VALUE><BANK_INTREST>0</BANK_INTREST><COMMISION>0</COMMISION><LSI_PORTFOLIO_VALUE>8000</LSI_PORTFOLIO_VALUE><PORTFOLIO_Cash_Withdraw>0</PORTFOLIO_Cash_Withdraw><Aim_More_Cash>0</Aim_More_Cash></PORTFOLIO_GRAPH></MAIN_PORTFOLIO_GRAPH>"
        Dim fs As FileStream = File.Create(FilePath)
        Dim info As Byte() = New UTF8Encoding(True).GetBytes(str_xmlDoc)

        'Add text to the file
        fs.Write(info, 0, info.Length)
        fs.Flush()
        fs.Close()
    End Sub

#End Region

#Region "Create A New Portfolio"

    ''' <summary>
    ''' Opens CP_Wizard modally, so ShowDialog blocks until it closes. A form shown with ShowDialog
    ''' is not disposed on close, so Dispose is called here to free it. Any exception from creating
    ''' or running the dialog is shown through Common_Func.DisplayMessage instead of ending the
    ''' application.
    ''' </summary>
    Private Sub MnuWCNP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuWCNP.Click
        Try
            Dim OB As New CP_Wizard()
            OB.ShowDialog()
            OB.Dispose()
            OB = Nothing
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub
#End Region

#Region "Change An existing Porfolio Data"
    ''' <summary>
    ''' While AimType is still "0", FrmAppType is shown in place of PT_Wizard. The Shared field is
    ''' read at each click, so a change made to it elsewhere applies on the next click without a
    ''' restart.
    ''' </summary>
    Private Sub MnuWAPT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuWAPT.Click
        Try
            If AimType = "0" Then
                Dim OB As New FrmAppType()
                OB.ShowDialog()
                OB.Dispose()
                OB = Nothing
            Else
                Dim OB As New PT_Wizard()
                OB.ShowDialog()
                OB.Dispose()
                OB = Nothing
            End If
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub

#End Region

#Region "For Report and Charts"

    ''' <summary>
    ''' Same modal pattern as the other menu handlers, opening Frm_ALZ; this menu makes no AimType
    ''' check.
    ''' </summary>
    Private Sub MnuAimsAnalyzer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAimsAnalyzer.Click
        Try
            Dim OB As New Frm_ALZ()
            OB.ShowDialog()
            OB.Dispose()
            OB = Nothing
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this handler; Close raises the Closing
    ''' event handled in MainFrm_Closing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' ExitThread ends the message loop on this thread, which closes every form running on it.
    ''' e.Cancel is never set, so closing this window always shuts the application down.
    ''' </summary>
    Private Sub MainFrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        System.Windows.Forms.Application.ExitThread()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Works like MnuWAPT_Click: FRM_P_Trans_Det is shown only once AimType differs from "0".
    ''' </summary>
    Private Sub MnuRpt_P_T_List_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRpt_P_T_List.Click
        Try
            If AimType = "0" Then
                Dim OB As New FrmAppType()
                OB.ShowDialog()
                OB.Dispose()
                OB = Nothing
            Else
                Dim OB As New FRM_P_Trans_Det()
                OB.ShowDialog()
                OB.Dispose()
                OB = Nothing
            End If
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub

    ''' <summary>
    ''' Process.Start opens the guide in the startup folder with whatever program the shell
    ''' associates with .pdf files. Any exception is reported with one fixed message and code 2, not
    ''' with ex.Message as the other handlers do.
    ''' </summary>
    Private Sub mnu_hlp_pdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_hlp_pdf.Click
        Try
            System.Diagnostics.Process.Start(Application.StartupPath & "\AIM User Guide(PC).pdf")
        Catch ex As Exception
            Common_Func.DisplayMessage("Adobe Acrobat Reader is not installed", 2)
        End Try
    End Sub

    ''' <summary>
    ''' Opens PT_Manager with the same modal show, dispose and error-report pattern as the other
    ''' menu handlers.
    ''' </summary>
    Private Sub MNUPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUPM.Click
        Try
            Dim OB As New PT_Manager()
            OB.ShowDialog()
            OB.Dispose()
            OB = Nothing
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub

    Private Sub MNUAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUAbout.Click
        Try
            Dim OB As New FrmAbout()
            OB.ShowDialog()
            OB.Dispose()
            OB = Nothing
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub

    ''' <summary>
    ''' Opens Frm_ExpImp the same way; it is disposed after closing, and errors go through
    ''' Common_Func.DisplayMessage with code 1.
    ''' </summary>
    Private Sub MNUImpExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUImpExp.Click
        Try
            Dim OB As New Frm_ExpImp()
            OB.ShowDialog()
            OB.Dispose()
            OB = Nothing
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub
End Class
