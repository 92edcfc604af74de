' A stand-in for Microsoft Excel's interop assembly (Microsoft.Office.Interop.Excel). Excel is a
' host program that is not on these machines and no registry serves its interop package, so this
' library has only the members that VBjikanwari4 calls. It shows no window: a workbook is a real
' .xlsx file, read and written with every sheet through the NuGet package MiniExcel.
Imports MiniExcelLibs

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(Filename As String) As Workbook
            Return New Workbook(Filename)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly path As String
        Private ReadOnly names As List(Of String)
        Private ReadOnly sheetList As New List(Of Worksheet)

        Friend Sub New(path As String)
            Me.path = path
            names = MiniExcel.GetSheetNames(path)
            For Each name In names
                Dim sheet As New Worksheet
                Dim r = 1
                For Each row As IDictionary(Of String, Object) In MiniExcel.Query(path, useHeaderRow:=False, sheetName:=name)
                    For Each cell In row
                        If cell.Value IsNot Nothing Then sheet.Cells((r, ColumnNumber(cell.Key))) = cell.Value
                    Next
                    r += 1
                Next
                sheetList.Add(sheet)
            Next
        End Sub

        ''' <summary>Index counts from 1, as in Excel.</summary>
        Public ReadOnly Property Sheets(Index As Integer) As Worksheet
            Get
                Return sheetList(Index - 1)
            End Get
        End Property

        Public Sub Save()
            Dim book As New Dictionary(Of String, Object)
            For k = 0 To names.Count - 1
                book(names(k)) = sheetList(k).Rows()
            Next
            MiniExcel.SaveAs(path, book, printHeader:=False, overwriteFile:=True)
        End Sub

        ''' <summary>Changes not saved with Save are dropped.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Cells As New Dictionary(Of (Integer, Integer), Object)

        ''' <summary>One cell named as in Excel, such as "b2".</summary>
        Public Function Range(Cell1 As String) As Range
            Dim letters = Cell1.TrimEnd("0123456789".ToCharArray())
            Return New Range(Me, CInt(Cell1.Substring(letters.Length)), ColumnNumber(letters))
        End Function

        ''' <summary>Rows 1 to the last used one, each keyed "A" to the last used column.</summary>
        Friend Function Rows() As List(Of Dictionary(Of String, Object))
            Dim list As New List(Of Dictionary(Of String, Object))
            Dim lastRow = If(Cells.Count = 0, 1, Cells.Keys.Max(Function(k) k.Item1))
            Dim lastColumn = If(Cells.Count = 0, 1, Cells.Keys.Max(Function(k) k.Item2))
            For r = 1 To lastRow
                Dim row As New Dictionary(Of String, Object)
                For c = 1 To lastColumn
                    Dim v As Object = Nothing
                    Cells.TryGetValue((r, c), v)
                    row(ColumnName(c)) = v
                Next
                list.Add(row)
            Next
            Return list
        End Function
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Private ReadOnly row, column As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            Me.sheet = sheet
            Me.row = row
            Me.column = column
        End Sub

        Public Function Offset(RowOffset As Integer, ColumnOffset As Integer) As Range
            Return New Range(sheet, row + RowOffset, column + ColumnOffset)
        End Function

        ''' <summary>An empty cell gives Nothing; a number comes back as Double.</summary>
        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                sheet.Cells.TryGetValue((row, column), v)
                Return v
            End Get
            Set(v As Object)
                sheet.Cells((row, column)) = v
            End Set
        End Property
    End Class

    Friend Module Columns
        Function ColumnNumber(letters As String) As Integer
            Dim n = 0
            For Each ch In letters.ToUpperInvariant()
                n = n * 26 + AscW(ch) - AscW("A"c) + 1
            Next
            Return n
        End Function

        Function ColumnName(n As Integer) As String
            Dim s = ""
            Do While n > 0
                s = ChrW(AscW("A"c) + (n - 1) Mod 26) & s
                n = (n - 1) \ 26
            Loop
            Return s
        End Function
    End Module

End Namespace
