' Stand-in for Excel Interop, which needs Excel and COM: neither runs on these machines. It holds only the
' members that FormMain calls and reads the real workbook file (.xlsx, .xls) through ExcelDataReader.
' Rows and columns count from 1, as in Excel.

Public Class ApplicationClass

    Public Property DisplayAlerts As Boolean = True
    Public ReadOnly Property Workbooks As New Workbooks

    ''' <summary>
    ''' No Excel process runs beside this one, so there is nothing to stop.
    ''' </summary>
    Public Sub Quit()
    End Sub

End Class

Public Class Workbooks

    ''' <summary>
    ''' Reads every sheet of the file whole and closes the file again.
    ''' </summary>
    Public Function Open(ByVal dFilename As String) As Workbook
        Dim Book As New Workbook

        Using Stream As FileStream = File.OpenRead(dFilename), Reader As IExcelDataReader = ExcelReaderFactory.CreateReader(Stream)
            Do
                Dim Rows As New List(Of Object())

                Do While Reader.Read()
                    Dim Row(Reader.FieldCount - 1) As Object
                    For i As Integer = 0 To Reader.FieldCount - 1
                        Row(i) = Reader.GetValue(i)
                    Next
                    Rows.Add(Row)
                Loop

                Book.Sheets.Add(New Worksheet(Reader.Name, Rows))
            Loop While Reader.NextResult()
        End Using

        Return Book
    End Function

End Class

Public Class Workbook

    Public ReadOnly Property Sheets As New List(Of Worksheet)

    ''' <summary>
    ''' The file itself was closed by Open; a closed workbook has no sheets left to read.
    ''' </summary>
    Public Sub Close()
        Sheets.Clear()
    End Sub

End Class

Public Class Worksheet

    Public ReadOnly Property Name As String
    Public ReadOnly Property Cells As Range

    Public Sub New(ByVal dName As String, ByVal dRows As List(Of Object()))
        Name = dName
        Cells = New Range(dRows, 1, 1)
    End Sub

End Class

''' <summary>
''' The cells of a sheet from (Row, Column) on. Value is the value of its first cell.
''' </summary>
Public Class Range

    Private ReadOnly Rows As List(Of Object())
    Private ReadOnly Row As Integer
    Private ReadOnly Column As Integer

    Friend Sub New(ByVal dRows As List(Of Object()), ByVal dRow As Integer, ByVal dColumn As Integer)
        Rows = dRows
        Row = dRow
        Column = dColumn
    End Sub

    ''' <summary>
    ''' Counts from 1 at this range's first cell, as Excel does.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal dRow As Integer, ByVal dColumn As Integer) As Range
        Get
            Return New Range(Rows, Row + dRow - 1, Column + dColumn - 1)
        End Get
    End Property

    ''' <summary>
    ''' A Double for a number, a String for text, and Nothing for a blank cell or one past the sheet's
    ''' last row or column.
    ''' </summary>
    Public ReadOnly Property Value As Object
        Get
            If Row > Rows.Count OrElse Column > Rows(Row - 1).Length Then
                Return Nothing
            End If

            Return Rows(Row - 1)(Column - 1)
        End Get
    End Property

End Class
