' Stand-in for C1.Win.C1FlexGrid, the ComponentOne grid in which AIM's Frm_ALZ and AimsMobile's
' FRM_Analyzer run the analyzer. Cells are kept as the objects stored, row 0 is the header, and
' the visible columns are drawn so that the grid can be read on screen.
Imports System.ComponentModel

Namespace C1.Win.C1FlexGrid

    Public Enum AggregateEnum
        Max
        Min
    End Enum

    <Flags()> Public Enum AggregateFlags
        None = 0
        ExcludeNodes = 1
    End Enum

    Public Enum AllowDraggingEnum
        None
    End Enum

    Public Enum AllowSortingEnum
        None
    End Enum

    Public Enum SelectionModeEnum
        Row
    End Enum

    Public Enum TextAlignEnum
        CenterCenter
    End Enum

    Public Class C1FlexGrid
        Inherits ScrollableControl
        Implements ISupportInitialize

        Friend Cells As New List(Of List(Of Object))
        Private ReadOnly RowList As RowCollection
        Private ReadOnly ColList As ColumnCollection

        ''' <summary>
        ''' In this stub AllowDragging, AllowEditing and AllowSorting are only stored and nothing
        ''' reads them, so cells can never be edited, dragged or sorted; C1FlexGrid acts on these
        ''' settings.
        ''' </summary>
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowEditing As Boolean = True
        Public Property AllowSorting As AllowSortingEnum
        Public Property SelectionMode As SelectionModeEnum
        Public Property ShowCellLabels As Boolean
        Public Property SupportInfo As String
        Public Property Styles As New CellStyleCollection("")
        ''' <summary>
        ''' In this stub BorderStyle is only stored and no border is drawn for it, unlike
        ''' C1FlexGrid, which draws its border by this setting.
        ''' </summary>
        Public Shadows Property BorderStyle As Util.BaseControls.BorderStyleEnum
        Public Property Row As Integer = -1
        Public Property RowSel As Integer = -1

        Public Sub New()
            RowList = New RowCollection(Me)
            ColList = New ColumnCollection(Me)
            AutoScroll = True
            DoubleBuffered = True
            RowList.Count = 2
            ColList.Count = 10
        End Sub

        Public ReadOnly Property Rows As RowCollection
            Get
                Return RowList
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return ColList
            End Get
        End Property

        ''' <summary>"count,fixed,...,Columns:..." as the designer writes it: the column count and fixed columns are taken.</summary>
        Public Property ColumnInfo As String
            Get
                Return ColList.Count & "," & ColList.Fixed
            End Get
            Set(ByVal value As String)
                Dim fields As String() = value.Split(","c)
                ColList.Count = CInt(fields(0))
                ColList.Fixed = CInt(fields(1))
            End Set
        End Property

        Default Public Property Item(ByVal rowIndex As Integer, ByVal colIndex As Integer) As Object
            Get
                Return Cells(rowIndex)(colIndex)
            End Get
            Set(ByVal value As Object)
                Cells(rowIndex)(colIndex) = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Empties every cell, the header row's included; the rows and columns stay.</summary>
        Public Sub Clear()
            For Each r As List(Of Object) In Cells
                For c As Integer = 0 To r.Count - 1
                    r(c) = Nothing
                Next
            Next
            Invalidate()
        End Sub

        Public Overloads Sub [Select](ByVal rowIndex As Integer, ByVal colIndex As Integer)
            [Select](rowIndex, colIndex, rowIndex, colIndex, True)
        End Sub

        ''' <summary>
        ''' In this stub col1 and col2 are ignored and no Col or ColSel is kept; C1FlexGrid sets Col
        ''' and ColSel along with Row and RowSel.
        ''' </summary>
        Public Overloads Sub [Select](ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer, ByVal show As Boolean)
            Row = row1
            RowSel = row2
            If show AndAlso row2 >= 0 Then AutoScrollPosition = New Point(-AutoScrollPosition.X, row2 * RowList.DefaultSize - ClientSize.Height \ 2)
            Invalidate()
        End Sub

        ''' <summary>The largest or smallest number in the range; text and empty cells are passed over.</summary>
        Public Function Aggregate(ByVal func As AggregateEnum, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer, ByVal flags As AggregateFlags) As Double
            Dim found As Boolean = False, result As Double = 0
            For r As Integer = Math.Min(row1, row2) To Math.Max(row1, row2)
                For c As Integer = Math.Min(col1, col2) To Math.Max(col1, col2)
                    Dim v As Object = Cells(r)(c)
                    If v Is Nothing OrElse Not IsNumeric(v) Then Continue For
                    Dim d As Double = Convert.ToDouble(v)
                    If Not found OrElse (func = AggregateEnum.Max AndAlso d > result) OrElse (func = AggregateEnum.Min AndAlso d < result) Then result = d
                    found = True
                Next
            Next
            Return result
        End Function

        ''' <summary>The first row from rowStart whose cell text in col matches; with wrap the search goes on from the top. -1 when none.</summary>
        Public Function FindRow(ByVal text As String, ByVal rowStart As Integer, ByVal col As Integer, ByVal caseSensitive As Boolean, ByVal fullMatch As Boolean, ByVal wrap As Boolean) As Integer
            Dim cmp As StringComparison = If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim total As Integer = If(wrap, Cells.Count, Cells.Count - rowStart)
            For n As Integer = 0 To total - 1
                Dim r As Integer = (rowStart + n) Mod Cells.Count
                Dim cell As Object = Cells(r)(col)
                If cell Is Nothing Then Continue For
                Dim cellText As String = cell.ToString()
                If (fullMatch AndAlso String.Equals(cellText, text, cmp)) OrElse (Not fullMatch AndAlso cellText.IndexOf(text, cmp) >= 0) Then Return r
            Next
            Return -1
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Friend Sub Relayout()
            Dim width As Integer = 0
            For c As Integer = 0 To ColList.Count - 1
                If ColList(c).Visible Then width += ColList(c).WidthDisplay
            Next
            AutoScrollMinSize = New Size(width, Cells.Count * RowList.DefaultSize)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            Dim h As Integer = RowList.DefaultSize
            Dim first As Integer = Math.Max(0, -AutoScrollPosition.Y \ h)
            Dim last As Integer = Math.Min(Cells.Count - 1, first + ClientSize.Height \ h + 1)
            ' Every cell is centred here, whatever the columns' TextAlign and TextAlignFixed say;
            ' C1FlexGrid aligns cells by those properties.
            Dim format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
            For r As Integer = first To last
                Dim x As Integer = 0
                ' Only the row at RowSel is highlighted in this stub; C1FlexGrid highlights the
                ' whole selected span from Row to RowSel.
                Dim style As CellStyle = If(r < RowList.Fixed, Styles.Fixed, If(r = RowSel, Styles.Highlight, Styles.Normal))
                For c As Integer = 0 To ColList.Count - 1
                    If Not ColList(c).Visible Then Continue For
                    Dim rect As New Rectangle(x, r * h, ColList(c).WidthDisplay, h)
                    Using back As New SolidBrush(style.BackColor), fore As New SolidBrush(style.ForeColor)
                        g.FillRectangle(back, rect)
                        If Cells(r)(c) IsNot Nothing Then g.DrawString(Cells(r)(c).ToString(), If(style.Font, Font), fore, rect, format)
                    End Using
                    g.DrawRectangle(SystemPens.ControlDark, rect)
                    x += ColList(c).WidthDisplay
                Next
            Next
        End Sub
    End Class

    Public Class Row
    End Class

    Public Class RowCollection
        Private ReadOnly Grid As C1FlexGrid
        Private SizeValue As Integer = 19

        Public Property Fixed As Integer = 1

        Friend Sub New(ByVal owner As C1FlexGrid)
            Grid = owner
        End Sub

        Public Property Count As Integer
            Get
                Return Grid.Cells.Count
            End Get
            Set(ByVal value As Integer)
                Do While Grid.Cells.Count > value
                    Grid.Cells.RemoveAt(Grid.Cells.Count - 1)
                Loop
                Do While Grid.Cells.Count < value
                    Grid.Cells.Add(New List(Of Object)(New Object(Grid.Cols.Count - 1) {}))
                Loop
                Grid.Relayout()
            End Set
        End Property

        Public Property DefaultSize As Integer
            Get
                Return SizeValue
            End Get
            Set(ByVal value As Integer)
                SizeValue = value
                Grid.Relayout()
            End Set
        End Property

        ''' <summary>
        ''' In this stub the returned Row is a new object tied to no grid row; C1FlexGrid returns
        ''' the Row for the row just added.
        ''' </summary>
        Public Function Add() As Row
            Count += 1
            Return New Row()
        End Function
    End Class

    Public Class Column
        Private ReadOnly Grid As C1FlexGrid
        Private VisibleValue As Boolean = True
        Private WidthValue As Integer = 60

        Public Property TextAlign As TextAlignEnum
        Public Property TextAlignFixed As TextAlignEnum

        Friend Sub New(ByVal owner As C1FlexGrid)
            Grid = owner
        End Sub

        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(ByVal value As Boolean)
                VisibleValue = value
                Grid.Relayout()
            End Set
        End Property

        Public Property WidthDisplay As Integer
            Get
                Return WidthValue
            End Get
            Set(ByVal value As Integer)
                WidthValue = value
                Grid.Relayout()
            End Set
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly Grid As C1FlexGrid
        Private ReadOnly List As New List(Of Column)

        Public Property Fixed As Integer = 1

        Friend Sub New(ByVal owner As C1FlexGrid)
            Grid = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return List(index)
            End Get
        End Property

        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                Do While List.Count > value
                    List.RemoveAt(List.Count - 1)
                Loop
                Do While List.Count < value
                    List.Add(New Column(Grid))
                Loop
                For Each r As List(Of Object) In Grid.Cells
                    Do While r.Count > value
                        r.RemoveAt(r.Count - 1)
                    Loop
                    Do While r.Count < value
                        r.Add(Nothing)
                    Loop
                Next
                Grid.Relayout()
            End Set
        End Property
    End Class

    Public Class CellBorder
        Public Property Color As Color = SystemColors.ControlDark
    End Class

    Public Class CellStyle
        Public Property BackColor As Color = SystemColors.Window
        Public Property ForeColor As Color = SystemColors.WindowText
        Public Property Font As Font
        Public Property Border As New CellBorder
    End Class

    ''' <summary>The styles the grid draws with. The designer's style string is kept as given; the colours are the defaults below.</summary>
    Public Class CellStyleCollection
        Public ReadOnly Property Normal As New CellStyle
        Public ReadOnly Property Fixed As New CellStyle With {.BackColor = SystemColors.Control, .ForeColor = SystemColors.ControlText}
        Public ReadOnly Property Highlight As New CellStyle With {.BackColor = SystemColors.Highlight, .ForeColor = SystemColors.HighlightText}
        Public ReadOnly Property Search As New CellStyle
        Public ReadOnly Property Frozen As New CellStyle
        Public ReadOnly Property EmptyArea As New CellStyle
        Public ReadOnly Property Definition As String

        Public Sub New(ByVal definition As String)
            Me.Definition = definition
        End Sub
    End Class

    Namespace Util.BaseControls
        Public Enum BorderStyleEnum
            None
            FixedSingle
        End Enum
    End Namespace
End Namespace
