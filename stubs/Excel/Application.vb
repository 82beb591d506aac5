' Stand-in for Excel (Excel can't be had here): answers CreateObject("Excel.Application") with only
' the members that mngExcelD calls. The workbooks' sheets and cells are kept in memory; when Excel
' is made visible, every sheet that holds cells is printed to standard output: a line naming the
' sheet, then one tab-separated line a row.
<Runtime.InteropServices.ProgId("Excel.Application")>
Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks

    Public WriteOnly Property Visible As Boolean
        Set(ByVal value As Boolean)
            If value Then
                For Each objSheet As Worksheet In Workbooks.Books.SelectMany(Function(b) b.Worksheets.Sheets)
                    objSheet.Print()
                Next
            End If
        End Set
    End Property
End Class

Public Class Workbooks
    Friend ReadOnly Books As New List(Of Workbook)

    Public Function Add() As Workbook
        Books.Add(New Workbook())
        Return Books.Last()
    End Function
End Class

Public Class Workbook
    Public ReadOnly Property Worksheets As New Sheets
End Class

' A new workbook holds a single sheet, as in newer Excel versions.
Public Class Sheets
    Friend ReadOnly Sheets As New List(Of Worksheet) From {New Worksheet("Sheet1")}

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Worksheet
        Get
            Return Sheets(Index - 1)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return Sheets.Count
        End Get
    End Property

    Public Function Add(ByVal After As Worksheet) As Worksheet
        Dim objSheet As New Worksheet("Sheet" & (Sheets.Count + 1))
        Sheets.Insert(Sheets.IndexOf(After) + 1, objSheet)
        Return objSheet
    End Function
End Class

Public Class Worksheet
    Friend ReadOnly Property Name As String
    Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

    Friend Sub New(ByVal strName As String)
        Name = strName
    End Sub

    Public ReadOnly Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Range
        Get
            Return New Range(Me, Tuple.Create(Row, Column))
        End Get
    End Property

    Friend Sub Print()
        If Values.Count = 0 Then Return
        Console.WriteLine(Name)
        For intRow As Integer = 1 To Values.Keys.Max(Function(k) k.Item1)
            Dim strCells As New List(Of String)
            For intColumn As Integer = 1 To Values.Keys.Max(Function(k) k.Item2)
                Dim objValue As Object = Nothing
                Values.TryGetValue(Tuple.Create(intRow, intColumn), objValue)
                strCells.Add(If(objValue Is Nothing, "", objValue.ToString()))
            Next
            Console.WriteLine(String.Join(vbTab, strCells))
        Next
    End Sub
End Class

Public Class Range
    Private ReadOnly m_objSheet As Worksheet
    Private ReadOnly m_objCell As Tuple(Of Integer, Integer)

    Friend Sub New(ByVal objSheet As Worksheet, ByVal objCell As Tuple(Of Integer, Integer))
        m_objSheet = objSheet
        m_objCell = objCell
    End Sub

    Public WriteOnly Property Value As Object
        Set(ByVal value As Object)
            m_objSheet.Values(m_objCell) = value
        End Set
    End Property
End Class
