' Stand-in for the part of Excel's automation interface (Excel.Application) that the import and
' export dialogs use: only the members they call. The workbooks are real .xlsx files, read and
' written through ClosedXML.
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace My.Excel9.Interop

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        ''' <summary>
        ''' Stored but read nowhere in this stub, unlike Excel, where False suppresses prompts such
        ''' as the overwrite question of SaveAs.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Sub Quit()
            For Each Mappe As Workbook In Workbooks
                Mappe.Close(False)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Implements IEnumerable

        Friend ReadOnly Liste As New List(Of Workbook)

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        ' By 1-based position or by file name.
        Default Public ReadOnly Property Item(ByVal Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then Return Liste.First(Function(m) String.Equals(m.Name, Index, StringComparison.OrdinalIgnoreCase))
                Return Liste(CInt(Index) - 1)
            End Get
        End Property

        ' A new workbook with one empty sheet, as Excel makes it.
        Public Function Add() As Workbook
            Dim Datei As New XLWorkbook()
            Datei.Worksheets.Add("Tabelle1")
            ' Names follow the count of open workbooks, so a name can recur after a close, unlike
            ' Excel, whose counter keeps rising through the session.
            Return Neu(Datei, "Mappe" & (Liste.Count + 1))
        End Function

        ' Throws when the file is missing or is no .xlsx workbook.
        Public Function Open(ByVal Filename As String) As Workbook
            Return Neu(New XLWorkbook(Filename), System.IO.Path.GetFileName(Filename))
        End Function

        Private Function Neu(ByVal Datei As XLWorkbook, ByVal Name As String) As Workbook
            Dim Mappe As New Workbook(Me, Datei, Name)
            Liste.Add(Mappe)
            Return Mappe
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Mappen As Workbooks
        Friend ReadOnly Datei As XLWorkbook
        Public ReadOnly Property Name As String
        Public ReadOnly Property Worksheets As Sheets

        Friend Sub New(ByVal Mappen As Workbooks, ByVal Datei As XLWorkbook, ByVal Name As String)
            Me.Mappen = Mappen
            Me.Datei = Datei
            Me.Name = Name
            Worksheets = New Sheets(Datei)
        End Sub

        Public Sub SaveAs(ByVal Filename As String)
            Datei.SaveAs(Filename)
            _Name = System.IO.Path.GetFileName(Filename)
        End Sub

        ''' <summary>
        ''' SaveChanges is ignored and nothing is written, unlike Excel, which saves the workbook
        ''' when it is True.
        ''' </summary>
        Public Sub Close(Optional ByVal SaveChanges As Boolean = False)
            Mappen.Liste.Remove(Me)
            Datei.Dispose()
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable

        Private ReadOnly Datei As XLWorkbook

        Friend Sub New(ByVal Datei As XLWorkbook)
            Me.Datei = Datei
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Datei.Worksheets.Count
            End Get
        End Property

        ' By 1-based position or by sheet name.
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then Return New Worksheet(Datei.Worksheet(CStr(Index)))
                Return New Worksheet(Datei.Worksheet(CInt(Index)))
            End Get
        End Property

        Public Function Add() As Worksheet
            Dim Nummer As Integer = Datei.Worksheets.Count + 1
            While Datei.Worksheets.Contains("Tabelle" & Nummer)
                Nummer += 1
            End While
            ' The new sheet goes to the end of the workbook, unlike Excel, which puts it before
            ' the active sheet.
            Return New Worksheet(Datei.Worksheets.Add("Tabelle" & Nummer))
        End Function

        ' Runs over a copy, so sheets may be deleted inside the loop.
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Datei.Worksheets.Select(Function(b) New Worksheet(b)).ToList().GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly Blatt As IXLWorksheet

        Friend Sub New(ByVal Blatt As IXLWorksheet)
            Me.Blatt = Blatt
        End Sub

        Public Property Name As String
            Get
                Return Blatt.Name
            End Get
            Set(ByVal value As String)
                Blatt.Name = value
            End Set
        End Property

        Public Sub Delete()
            Blatt.Delete()
        End Sub

        Public Function Cells(ByVal Row As Integer, ByVal Column As Integer) As Range
            Return New Range(Blatt.Cell(Row, Column).AsRange(), Nothing)
        End Function

        Public Function Columns(ByVal Column As Integer) As Range
            Return New Range(Blatt.Column(Column).AsRange(), Blatt.Column(Column))
        End Function
    End Class

    Public Class Range
        Private ReadOnly Bereich As IXLRange
        Private ReadOnly Spalte As IXLColumn
        ' A whole column is styled as a column, not cell by cell.
        Private ReadOnly Stil As IXLStyle

        Friend Sub New(ByVal Bereich As IXLRange, ByVal Spalte As IXLColumn)
            Me.Bereich = Bereich
            Me.Spalte = Spalte
            Stil = If(Spalte Is Nothing, Bereich.Style, Spalte.Style)
        End Sub

        ' The value of the first cell: text or number, Nothing when the cell is empty.
        Public Property Value As Object
            Get
                Dim Zelle As IXLCell = Bereich.FirstCell()
                If Zelle.IsEmpty() Then Return Nothing
                Return Zelle.Value
            End Get
            Set(ByVal v As Object)
                ' Every value goes in as text through CStr, so a number becomes a text cell,
                ' unlike Excel, which keeps it numeric.
                Bereich.FirstCell().SetValue(CStr(v))
            End Set
        End Property

        Public ReadOnly Property Font As RangeFont
            Get
                Return New RangeFont(Stil)
            End Get
        End Property

        Public Property ColumnWidth As Double
            Get
                ' Spalte is Nothing for a range from Cells, so only a range from Columns has a
                ' width here, unlike Excel, where any range has one.
                Return Spalte.Width
            End Get
            Set(ByVal v As Double)
                Spalte.Width = v
            End Set
        End Property

        Public Property NumberFormat As String
            Get
                Return Stil.NumberFormat.Format
            End Get
            Set(ByVal v As String)
                Stil.NumberFormat.Format = v
            End Set
        End Property

        ' xlLeft (-4131), xlRight (-4152) or xlCenter (-4108); others leave the alignment general.
        Public WriteOnly Property HorizontalAlignment As Integer
            Set(ByVal v As Integer)
                Select Case v
                    Case -4131 : Stil.Alignment.Horizontal = XLAlignmentHorizontalValues.Left
                    Case -4152 : Stil.Alignment.Horizontal = XLAlignmentHorizontalValues.Right
                    Case -4108 : Stil.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                End Select
            End Set
        End Property

        ' xlBottom (-4107), xlTop (-4160) or xlCenter (-4108).
        Public WriteOnly Property VerticalAlignment As Integer
            Set(ByVal v As Integer)
                Select Case v
                    Case -4107 : Stil.Alignment.Vertical = XLAlignmentVerticalValues.Bottom
                    Case -4160 : Stil.Alignment.Vertical = XLAlignmentVerticalValues.Top
                    Case -4108 : Stil.Alignment.Vertical = XLAlignmentVerticalValues.Center
                End Select
            End Set
        End Property

        Public WriteOnly Property WrapText As Boolean
            Set(ByVal v As Boolean)
                Stil.Alignment.WrapText = v
            End Set
        End Property

        Public WriteOnly Property Orientation As Integer
            Set(ByVal v As Integer)
                Stil.Alignment.TextRotation = v
            End Set
        End Property

        Public WriteOnly Property AddIndent As Boolean
            Set(ByVal v As Boolean)
                Stil.Alignment.RelativeIndent = If(v, 1, 0)
            End Set
        End Property

        Public WriteOnly Property IndentLevel As Integer
            Set(ByVal v As Integer)
                Stil.Alignment.Indent = v
            End Set
        End Property

        Public WriteOnly Property ShrinkToFit As Boolean
            Set(ByVal v As Boolean)
                Stil.Alignment.ShrinkToFit = v
            End Set
        End Property

        ' xlContext (-5002) reads in the text's own direction.
        Public WriteOnly Property ReadingOrder As Integer
            Set(ByVal v As Integer)
                Stil.Alignment.ReadingOrder = If(v = -5002, XLAlignmentReadingOrderValues.ContextDependent, If(v = -5004, XLAlignmentReadingOrderValues.RightToLeft, XLAlignmentReadingOrderValues.LeftToRight))
            End Set
        End Property

        Public WriteOnly Property MergeCells As Boolean
            Set(ByVal v As Boolean)
                If v Then Bereich.Merge() Else Bereich.Unmerge()
            End Set
        End Property
    End Class

    Public Class RangeFont
        Private ReadOnly Stil As IXLStyle

        Friend Sub New(ByVal Stil As IXLStyle)
            Me.Stil = Stil
        End Sub

        Public Property Bold As Boolean
            Get
                Return Stil.Font.Bold
            End Get
            Set(ByVal v As Boolean)
                Stil.Font.Bold = v
            End Set
        End Property
    End Class

End Namespace
