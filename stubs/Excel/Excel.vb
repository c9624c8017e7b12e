' Replacement for Excel's interop, which needs Excel itself: only the members that the J1939
' Reference (009) calls. Workbooks are read through ExcelDataReader (.xls or .xlsx, found by
' content) and their cells searched here.
Imports ExcelDataReader

Public Enum XlLookAt
    xlWhole = 1
    xlPart = 2
End Enum

Public Class Application
    Public ReadOnly Workbooks As New Workbooks

    Public Sub Quit()
    End Sub
End Class

Public Class Workbooks
    ''' <summary>
    ''' Reads every sheet of the workbook into memory.
    ''' </summary>
    Public Function Open(ByVal Filename As String) As Workbook
        Dim Book As New Workbook
        Using Stream As IO.Stream = IO.File.OpenRead(Filename), Reader As IExcelDataReader = ExcelReaderFactory.CreateReader(Stream)
            Do
                Dim Sheet As New Worksheet
                Do While Reader.Read()
                    Dim Row(Reader.FieldCount - 1) As Object
                    For c As Integer = 0 To Reader.FieldCount - 1
                        Row(c) = Reader.GetValue(c)
                    Next
                    Sheet.Rows.Add(Row)
                Loop
                Book.Worksheets.Sheets(Reader.Name) = Sheet
            Loop While Reader.NextResult()
        End Using
        Return Book
    End Function

    ''' <summary>
    ''' Nothing stays open: Open reads each workbook whole.
    ''' </summary>
    Public Sub Close()
    End Sub
End Class

Public Class Workbook
    Public ReadOnly Worksheets As New Sheets
End Class

Public Class Sheets
    Friend ReadOnly Sheets As New Dictionary(Of String, Worksheet)

    Public ReadOnly Property Item(ByVal Name As String) As Worksheet
        Get
            Return Sheets(Name)
        End Get
    End Property
End Class

Public Class Worksheet
    ''' <summary>
    ''' The cell values, row by row; Rows(0) is row 1.
    ''' </summary>
    Friend ReadOnly Rows As New List(Of Object())
    ''' <summary>
    ''' The text of the last Find, and whether it matches whole cells, which FindNext continues.
    ''' </summary>
    Friend LastFindWhat As String
    Friend LastFindWhole As Boolean

    Public ReadOnly Property Cells() As Range
        Get
            Return New Range(Me, 0)
        End Get
    End Property

    ''' <summary>
    ''' Column Index (1 is column A).
    ''' </summary>
    Public ReadOnly Property Columns(ByVal Index As Integer) As Range
        Get
            Return New Range(Me, Index)
        End Get
    End Property
End Class

''' <summary>
''' The whole sheet (Column 0), one column, or one cell (Row above 0).
''' </summary>
Public Class Range
    Private ReadOnly Sheet As Worksheet
    Private ReadOnly Column As Integer
    Private ReadOnly CellRow As Integer

    Friend Sub New(ByVal Sheet As Worksheet, ByVal Column As Integer, Optional ByVal Row As Integer = 0)
        Me.Sheet = Sheet
        Me.Column = Column
        Me.CellRow = Row
    End Sub

    Public ReadOnly Property Cells() As Range
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property Item(ByVal Row As Integer, ByVal Column As Integer) As Range
        Get
            Return New Range(Sheet, Column, Row)
        End Get
    End Property

    Public ReadOnly Property Row() As Integer
        Get
            Return CellRow
        End Get
    End Property

    Public ReadOnly Property Value() As Object
        Get
            If CellRow > Sheet.Rows.Count Then Return Nothing
            Dim Cells() As Object = Sheet.Rows(CellRow - 1)
            If Column > Cells.Length Then Return Nothing
            Return Cells(Column - 1)
        End Get
    End Property

    ''' <summary>
    ''' The cell's absolute A1 address, such as $E$12.
    ''' </summary>
    Public Function Address() As String
        Dim Letters As String = ""
        Dim c As Integer = Column
        Do While c > 0
            Letters = Chr(Asc("A") + (c - 1) Mod 26) & Letters
            c = (c - 1) \ 26
        Loop
        Return "$" & Letters & "$" & CellRow
    End Function

    ''' <summary>
    ''' The first cell of this range, by rows and then columns, whose text contains What, or with
    ''' LookAt xlWhole equals it (case ignored); Nothing when none does.
    ''' </summary>
    Public Function Find(ByVal What As Object, Optional ByVal LookAt As XlLookAt = XlLookAt.xlPart) As Range
        Sheet.LastFindWhat = CStr(What)
        Sheet.LastFindWhole = LookAt = XlLookAt.xlWhole
        Return FindAfter(0, 0)
    End Function

    ''' <summary>
    ''' Continues the last Find in this range after the cell After, wrapping round to the first
    ''' match.
    ''' </summary>
    Public Function FindNext(ByVal After As Range) As Range
        Dim Found As Range = FindAfter(After.CellRow, After.Column)
        If Found Is Nothing Then Found = FindAfter(0, 0)
        Return Found
    End Function

    Private Function FindAfter(ByVal AfterRow As Integer, ByVal AfterColumn As Integer) As Range
        For r As Integer = Math.Max(AfterRow, 1) To Sheet.Rows.Count
            Dim Cells() As Object = Sheet.Rows(r - 1)
            For c As Integer = 1 To Cells.Length
                If (Column = 0 OrElse c = Column) AndAlso (r > AfterRow OrElse c > AfterColumn) AndAlso Cells(c - 1) IsNot Nothing AndAlso
                   If(Sheet.LastFindWhole, String.Equals(Cells(c - 1).ToString, Sheet.LastFindWhat, StringComparison.OrdinalIgnoreCase),
                      Cells(c - 1).ToString.IndexOf(Sheet.LastFindWhat, StringComparison.OrdinalIgnoreCase) >= 0) Then
                    Return New Range(Sheet, c, r)
                End If
            Next
        Next
        Return Nothing
    End Function
End Class
