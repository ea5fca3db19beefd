' Stand-in for Microsoft Excel, whose automation objects cannot run here (there is no COM). It has
' only the members that frmMain calls; the .xls file itself is read by the ExcelDataReader package.
Namespace Excel

    Public Class Application
        Public DisplayAlerts As Boolean = True
        Public ReadOnly Workbooks As New Workbooks

        ''' <summary>
        ''' The sheet that the last opened workbook opens on.
        ''' </summary>
        Public ReadOnly Property ActiveSheet() As Worksheet
            Get
                Return Workbooks(Workbooks.Count - 1).ActiveSheet
            End Get
        End Property

        Public Sub Quit()
            Workbooks.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Inherits List(Of Workbook)

        Public Function Open(ByVal Filename As String) As Workbook
            Dim book As New Workbook(Filename)
            Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly ActiveSheet As Worksheet

        ''' <summary>
        ''' Reads the cells of the sheet that the workbook opens on; the file is closed afterwards.
        ''' </summary>
        Friend Sub New(ByVal Filename As String)
            Using stream As IO.FileStream = IO.File.OpenRead(Filename), reader As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
                For sheet As Integer = 1 To reader.ActiveSheet
                    reader.NextResult()
                Next
                Dim rows As New List(Of Object())
                While reader.Read()
                    Dim cells(reader.FieldCount - 1) As Object
                    reader.GetValues(cells)
                    rows.Add(cells)
                End While
                ActiveSheet = New Worksheet(rows)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly cells As List(Of Object())

        Friend Sub New(ByVal cells As List(Of Object()))
            Me.cells = cells
        End Sub

        ''' <summary>
        ''' The rows from row 1 to the last row that holds a value.
        ''' </summary>
        Public ReadOnly Property UsedRange() As Range
            Get
                Dim last As Integer = cells.Count
                While last > 0 AndAlso Array.TrueForAll(cells(last - 1), Function(value) value Is Nothing)
                    last -= 1
                End While
                Return New Range(last, Nothing)
            End Get
        End Property

        ''' <summary>
        ''' One cell given as letters and row number, e.g. "B7": text as String, a number as Double,
        ''' an empty cell as Nothing.
        ''' </summary>
        Public ReadOnly Property Range(ByVal Cell As String) As Range
            Get
                Dim address As String = Cell.ToUpperInvariant()
                Dim letters, column, row As Integer
                While letters < address.Length AndAlso address(letters) >= "A"c AndAlso address(letters) <= "Z"c
                    column = column * 26 + AscW(address(letters)) - AscW("A"c) + 1
                    letters += 1
                End While
                If column = 0 OrElse Not Integer.TryParse(address.Substring(letters), row) OrElse row < 1 Then
                    Throw New ArgumentException("Not a cell address: " & Cell)
                End If
                Dim value As Object = Nothing
                If row <= cells.Count AndAlso column <= cells(row - 1).Length Then value = cells(row - 1)(column - 1)
                Return New Range(1, value)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A block of cells: one cell, or the used rows of a sheet.
    ''' </summary>
    Public Class Range
        Private ReadOnly rowCount As Integer
        Public ReadOnly Value As Object

        Friend Sub New(ByVal rowCount As Integer, ByVal value As Object)
            Me.rowCount = rowCount
            Me.Value = value
        End Sub

        Public ReadOnly Property Rows() As Range
            Get
                Return New Range(rowCount, Nothing)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return rowCount
            End Get
        End Property
    End Class

End Namespace
