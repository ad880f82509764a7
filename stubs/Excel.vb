' Stand-in for Microsoft.Office.Interop.Excel (Excel through COM), with only the members the program
' calls. Workbooks are read with the NuGet package ExcelDataReader and written with ClosedXML; cells
' are plain .NET objects, and Range.Value gives a 1-based Object(,) as Excel does.
Imports System.IO
Imports ExcelDataReader

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        ''' <summary>
        ''' Only stored in this stub; since no Excel process runs, Visible shows no window and
        ''' DisplayAlerts suppresses no prompt.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True

        ''' <summary>
        ''' Does nothing in this stub, whereas Excel's Quit shuts the Excel process down.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        ''' <summary>
        ''' UpdateLinks, ReadOnly and Format are ignored here, while Excel honours them. Every
        ''' sheet's values are loaded into memory when the file is opened.
        ''' </summary>
        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Format As Object = Nothing, Optional ByVal Password As Object = Nothing) As Workbook
            Dim book As New Workbook
            Using stream As New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream, New ExcelReaderConfiguration With {.Password = CStr(Password)})
                    Do
                        Dim sheet As New Worksheet With {.Name = reader.Name}
                        Dim r As Integer = 0
                        While reader.Read()
                            r += 1
                            For c As Integer = 0 To reader.FieldCount - 1
                                sheet.Cell(r, c + 1) = reader.GetValue(c)
                            Next
                        End While
                        book.Worksheets.List.Add(sheet)
                    Loop While reader.NextResult()
                End Using
            End Using
            Return book
        End Function

        Public Function Add() As Workbook
            Dim book As New Workbook
            book.Worksheets.List.Add(New Worksheet With {.Name = "Sheet1"})
            Return book
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets

        Public Sub SaveAs(ByVal Filename As Object)
            Using book As New ClosedXML.Excel.XLWorkbook
                For Each sheet As Worksheet In Worksheets.List
                    Dim xs = book.AddWorksheet(sheet.Name)
                    For Each kv In sheet.Data
                        xs.Cell(CInt(kv.Key \ Worksheet.MaxCols), CInt(kv.Key Mod Worksheet.MaxCols)).Value = ClosedXML.Excel.XLCellValue.FromObject(kv.Value)
                    Next
                Next
                book.SaveAs(CStr(Filename))
            End Using
        End Sub

        ''' <summary>
        ''' Does nothing here and ignores SaveChanges, whereas Excel's Close releases the workbook
        ''' and can save it first.
        ''' </summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly List As New List(Of Worksheet)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>
        ''' Takes only a 1-based number. Excel's Sheets also accept a sheet name, which CInt cannot
        ''' turn into an index here.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                Return List(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend Const MaxCols As Long = 16385
        Friend ReadOnly Data As New Dictionary(Of Long, Object)
        Public Property Name As String

        Friend Property Cell(ByVal r As Integer, ByVal c As Integer) As Object
            Get
                Dim v As Object = Nothing
                Data.TryGetValue(r * MaxCols + c, v)
                Return v
            End Get
            Set(ByVal value As Object)
                If value Is Nothing Then Data.Remove(r * MaxCols + c) Else Data(r * MaxCols + c) = value
            End Set
        End Property

        Public ReadOnly Property Range(ByVal Cell1 As String) As Range
            Get
                Dim refs() As String = Cell1.Replace("$", "").ToUpper.Split(":"c)
                Dim r1, c1, r2, c2 As Integer
                ParseA1(refs(0), r1, c1)
                ParseA1(refs(refs.Length - 1), r2, c2)
                Return New Range(Me, r1, c1, r2, c2)
            End Get
        End Property

        Public ReadOnly Property Cells(ByVal Row As Object, ByVal Column As Object) As Range
            Get
                Return New Range(Me, CInt(Row), CInt(Column), CInt(Row), CInt(Column))
            End Get
        End Property

        Private Shared Sub ParseA1(ByVal a1 As String, ByRef r As Integer, ByRef c As Integer)
            Dim i As Integer = 0
            c = 0
            While Char.IsLetter(a1(i))
                c = c * 26 + AscW(a1(i)) - 64
                i += 1
            End While
            r = CInt(a1.Substring(i))
        End Sub
    End Class

    Public Class Range
        Private ReadOnly mSheet As Worksheet
        Private ReadOnly mR1, mC1, mR2, mC2 As Integer
        ' What Count counts: 0 cells, 1 rows, 2 columns.
        Private ReadOnly mKind As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, Optional ByVal kind As Integer = 0)
            mSheet = sheet : mR1 = r1 : mC1 = c1 : mR2 = r2 : mC2 = c2 : mKind = kind
        End Sub

        ''' <summary>The block around this range bounded by empty rows and columns, as Excel finds it.</summary>
        Public ReadOnly Property CurrentRegion As Range
            Get
                Dim r1 As Integer = mR1, c1 As Integer = mC1, r2 As Integer = mR2, c2 As Integer = mC2
                Dim grown As Boolean = True
                While grown
                    grown = False
                    For Each k As Long In mSheet.Data.Keys
                        Dim r As Integer = CInt(k \ Worksheet.MaxCols), c As Integer = CInt(k Mod Worksheet.MaxCols)
                        If r >= r1 - 1 AndAlso r <= r2 + 1 AndAlso c >= c1 - 1 AndAlso c <= c2 + 1 AndAlso (r < r1 OrElse r > r2 OrElse c < c1 OrElse c > c2) Then
                            r1 = Math.Min(r1, r) : r2 = Math.Max(r2, r) : c1 = Math.Min(c1, c) : c2 = Math.Max(c2, c)
                            grown = True
                        End If
                    Next
                End While
                Return New Range(mSheet, r1, c1, r2, c2)
            End Get
        End Property

        ''' <summary>A1 style only, with absolute rows and columns: "$A$1:$H$20", or "$A$3" for one cell.</summary>
        Public ReadOnly Property Address(Optional ByVal RowAbsolute As Object = Nothing, Optional ByVal ColumnAbsolute As Object = Nothing, Optional ByVal ReferenceStyle As Object = Nothing) As String
            Get
                Dim a As String = "$" & ColName(mC1) & "$" & mR1
                If mR2 <> mR1 OrElse mC2 <> mC1 Then a = a & ":$" & ColName(mC2) & "$" & mR2
                Return a
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(mSheet, mR1, mC1, mR2, mC2, 2)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(mSheet, mR1, mC1, mR2, mC2, 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case mKind
                    Case 1 : Return mR2 - mR1 + 1
                    Case 2 : Return mC2 - mC1 + 1
                    Case Else : Return (mR2 - mR1 + 1) * (mC2 - mC1 + 1)
                End Select
            End Get
        End Property

        ''' <summary>Reads as a 1-based Object(,); a set writes the first cell (the program sets single cells only).</summary>
        Public Property Value As Object
            Get
                Dim a As Object(,) = CType(Array.CreateInstance(GetType(Object), New Integer() {mR2 - mR1 + 1, mC2 - mC1 + 1}, New Integer() {1, 1}), Object(,))
                For r As Integer = mR1 To mR2
                    For c As Integer = mC1 To mC2
                        a(r - mR1 + 1, c - mC1 + 1) = mSheet.Cell(r, c)
                    Next
                Next
                Return a
            End Get
            Set(ByVal value As Object)
                mSheet.Cell(mR1, mC1) = value
            End Set
        End Property

        Private Shared Function ColName(ByVal c As Integer) As String
            ColName = ""
            While c > 0
                ColName = ChrW(65 + (c - 1) Mod 26) & ColName
                c = (c - 1) \ 26
            End While
        End Function
    End Class

End Namespace
