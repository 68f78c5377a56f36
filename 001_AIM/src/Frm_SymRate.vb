Imports System.Text
Imports System.ComponentModel
Imports System.Net

Public Class Frm_SymRate

    Private HtmlContent As String = ""
    Private Bol_Canceled As Boolean = False

    Private Sub Btn_Fetch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Fetch.Click
        ' The button caption is the mode flag: InputStatus(1) sets it to "&Cancel" while a
        ' download runs.
        If Btn_Fetch.Text = "&Cancel" Then
            ' Set before CancelAsync so RunWorkerCompleted skips parsing and leaves the rate at
            ' "0.00".
            Bol_Canceled = True
            Status.Text = "Canceling..."
            ' DoWork never checks CancellationPending, so this loop pumps messages until the
            ' request itself returns and RunWorkerCompleted has run.
            BGW.CancelAsync()
            'wait until its asynchronous operation completes
            Do While BGW.IsBusy
                Application.DoEvents()
            Loop
            InputStatus(0)
        Else
            If Validate_Frm() Then
                ' Reset here, or a cancel from an earlier run would discard this result.
                Bol_Canceled = False
                Application.DoEvents()
                InputStatus(1)
                ' download the rate from the internet
                BGW.RunWorkerAsync(Trim(Me.Symbol_ID.Text))
            End If
        End If
    End Sub

    ' Change the Control Input status
    ' i = 1 ---> controls disabled
    ' otherwise ---> controls enabled
    Private Sub InputStatus(ByVal i As Integer)
        ' Starting a fetch also clears MainFrm.IRate, so a cancelled or not-found fetch leaves
        ' "0.00" there.
        If i = 1 Then ' Disabled controls
            Me.Lbl_Irate.Text = "0.00"
            MainFrm.IRate = "0.00"
            Me.Symbol_ID.ReadOnly = True
            Me.Btn_Fetch.Text = "&Cancel"
            Me.Status.Text = "Status : Downloading..."
            Me.PB_loading.Visible = True
            Me.BTN_Close.Enabled = False
            Me.LC.Active = True
            Me.LC.Visible = True

        Else ' Enabled Controls
            Me.Symbol_ID.ReadOnly = False
            Me.Btn_Fetch.Text = "&Download"
            Me.Status.Text = "Rate will be fetch from http://finance.yahoo.com"
            Me.PB_loading.Visible = False
            Me.BTN_Close.Enabled = True
            Me.LC.Active = False
            Me.LC.Visible = False
        End If
        Me.Symbol_ID.Focus()
    End Sub ' End Sub InputStatus

    ' made Obseleted function, use instead asynchronous operation methods
    Private Sub Get_URL_Data()
        Try
            Application.DoEvents()
            If Not MainFrm.IsMultiRate Then
                ' no application need query or don't use query
            End If
            Application.DoEvents()

        Catch ex As Exception
            MsgBox("Check the internet connection, Err as : " & ex.Message, MsgBoxStyle.Critical, "Aims Internet connection")
        End Try
    End Sub

    Private Function Validate_Frm() As Boolean
        Dim Bol_Is_Valid As Boolean = True
        If Trim(Me.Symbol_ID.Text).Length = 0 Then
            Bol_Is_Valid = False
            Common_Func.DisplayMessage("Symbol cannot be empty", 2)
        End If
        Return Bol_Is_Valid
    End Function

    Private Sub BTN_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Close.Click
        Me.Close()
    End Sub

    Private Sub Symbol_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Symbol_ID.TextChanged
        If Me.Err.Visible Then
            Me.Err.Visible = False
        End If
    End Sub

    Private Function Is_Ticker_Found() As Boolean
        Dim bol_found As Boolean = True
        ' This phrase, or the "Error" text set by DoWork when the download fails, marks a miss.
        If InStr(1, HtmlContent, "Invalid Ticker Symbol", vbTextCompare) <> 0 Or HtmlContent = "Error" Then
            bol_found = False
        End If
        Return bol_found
    End Function

    Private Function Get_Ticker_Rate() As Double
        Dim Sym_Rate As Double = 0.0
        If Trim(HtmlContent).Length <> 0 Then
            Dim index_start, index_end As Integer
            ' The rate is the text between the first "<big><b>" and the next "</b></big>"; 8 is
            ' the length of "<big><b>". For example, "<big><b>23.45</b></big>" gives "23.45".
            index_start = InStr(1, HtmlContent, "<big><b>", vbTextCompare)
            index_end = InStr(index_start + 8, HtmlContent, "</b></big>", vbTextCompare)
            ' This overwrites HtmlContent with the extracted number text. A page without the tags
            ' leaves the rate at 0. The page writes the rate with a dot, whatever the culture.
            If index_start <> 0 And index_end <> 0 Then
                HtmlContent = Mid(HtmlContent, index_start + 8, index_end - index_start - 8)
                Sym_Rate = Convert.ToDouble(HtmlContent, Globalization.CultureInfo.InvariantCulture)
            End If
        End If
        Return Sym_Rate
    End Function

    ' use to fetch the rate of value other
    ' used a kluge method for fetching rate for multi-currency
    Private Function Get_Ticker_MultiRate() As String
        Dim Str_MultiRate As String = ""
        Dim index As Integer = 0
        If Trim(HtmlContent).Length <> 0 Then
            ' 15/03/08
            Dim index_start As Integer = 1, index_ele_start As Integer = 0, Index_ele_end As Integer = 0
            For index = 0 To Trim(Me.Symbol_ID.Text).ToString.Split(","c).Length - 1
                ' Each search starts just past the previous match, so symbols are looked up in
                ' input order.
                index_start = InStr(index_start + 5, HtmlContent, "<b><a href=" & Chr(34) & "/q?s=" & Trim(Me.Symbol_ID.Text).ToString.Split(","c)(index).ToString & Chr(34) & ">" & Trim(Me.Symbol_ID.Text).ToString.Split(","c)(index).ToString & "</a></b>", vbTextCompare)
                If index_start <> 0 Then
                    ' The +3 skips the "<b>" that opens the link, so the next "<b>" holds the
                    ' rate.
                    index_ele_start = InStr(index_start + 3, HtmlContent, "<b>", vbTextCompare)
                    Index_ele_end = InStr(index_ele_start + 3, HtmlContent, "</b>", vbTextCompare)
                    Str_MultiRate += CStr(Mid(HtmlContent, index_ele_start + 3, Index_ele_end - index_ele_start - 3)) & ","
                Else
                    ' A missing symbol still adds an entry, so the result has one value per input
                    ' symbol. For example, "YHOO,^DJI" with only YHOO found gives "23.45,0.00".
                    Str_MultiRate += "0.00" & ","
                End If
            Next

            ' Drops the trailing comma.
            Str_MultiRate = Mid(Str_MultiRate, 1, Trim(Str_MultiRate).Length - 1)
        End If
        Return Str_MultiRate
    End Function

    Private Sub Frm_SymRate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In this mode the symbol comes from the main window and is locked, and the form closes
        ' after one fetch.
        If MainFrm.CFrm_IRate Then
            Me.Symbol_ID.Text = MainFrm.ISymbol
            Me.Symbol_ID.ReadOnly = True
            Me.Btn_Fetch.Focus()
        End If
    End Sub

    Private Sub BGW_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
        Try
            Dim QuoteUri As Uri
            ' Multi mode passes the whole comma-separated list to the multi-quote page. The symbol
            ' text comes in as the argument, read on the UI thread.
            If Not MainFrm.IsMultiRate Then
                QuoteUri = New Uri("http://finance.yahoo.com/q?s=" & e.Argument)
            Else
                QuoteUri = New Uri("http://finance.yahoo.com/q/cq?d=v1&s=" & e.Argument)
            End If
            Dim webReq As HttpWebRequest = CType(WebRequest.Create(QuoteUri), HttpWebRequest)
            Dim response As HttpWebResponse = CType(webReq.GetResponse(), HttpWebResponse)
            'read the page as latin1 (Windows-1252)
            Dim chs As Encoding = Encoding.GetEncoding(1252)
            Dim sr As New System.IO.StreamReader(response.GetResponseStream(), chs)
            HtmlContent = sr.ReadToEnd()
            sr.Close()
            response.Close()
            Console.Write(HtmlContent)
        Catch ex As Exception
            ' Every failure, including network errors, ends up as this marker text, read as a miss.
            HtmlContent = "Error"
        End Try
    End Sub

    Private Sub BGW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW.RunWorkerCompleted
        If Not Bol_Canceled Then
            If Is_Ticker_Found() Then
                If Not MainFrm.IsMultiRate Then
                    Lbl_Irate.Text = Convert.ToString(Get_Ticker_Rate())
                Else
                    Lbl_Irate.Text = Convert.ToString(Get_Ticker_MultiRate())
                End If
                ' In multi mode this is the comma-separated list, not a single number.
                MainFrm.IRate = Trim(Lbl_Irate.Text)
            Else
                Err.Visible = True
            End If
        End If
        InputStatus(0)
        If MainFrm.CFrm_IRate Then
            Me.Close()
        End If
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
End Class
