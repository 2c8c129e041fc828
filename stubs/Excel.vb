' Stand-in for Microsoft.Office.Interop.Excel (Excel is a host program and is not to be had here).
' Workbooks live in memory; SaveAs writes the whole workbook, every sheet, as XML Spreadsheet 2003
' text, which Excel also opens, and Workbooks.Open reads such a file back. Visible and Activate
' show nothing. Only the members the program calls are here.
Imports System.Xml.Linq

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Class Application
        Public Visible As Boolean
        Public DisplayAlerts As Boolean = True
        Public ReadOnly Workbooks As New Workbooks

        ''' <summary>
        ''' Quit does nothing in this stub, unlike Excel, where it ends the Excel process.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public Function Add(Optional ByVal template As Object = Nothing) As Workbook
            Dim book As New Workbook
            book.Worksheets.Add()
            Return book
        End Function

        ''' <summary>Reads a workbook that SaveAs wrote; a file in any other form throws.</summary>
        Public Function Open(ByVal path As String) As Workbook
            Dim ns As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim book As New Workbook
            For Each xs In XDocument.Load(path).Root.Elements(ns + "Worksheet")
                Dim sheet = book.Worksheets.Add(Name:=xs.Attribute(ns + "Name").Value)
                For Each xr In xs.Descendants(ns + "Row")
                    For Each xc In xr.Elements(ns + "Cell")
                        Dim data = xc.Element(ns + "Data")
                        Dim cell = xr.Attribute(ns + "Index").Value
                        Dim address = Worksheet.ColumnName(CInt(xc.Attribute(ns + "Index").Value)) & cell
                        If data.Attribute(ns + "Type").Value = "Number" Then
                            sheet.Cells(address) = Double.Parse(data.Value, Globalization.CultureInfo.InvariantCulture)
                        Else
                            sheet.Cells(address) = data.Value
                        End If
                    Next
                Next
            Next
            Return book
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Worksheets As New Sheets(Me)

        Public ReadOnly Property Sheets() As Sheets
            Get
                Return Worksheets
            End Get
        End Property

        ''' <summary>
        ''' Close does nothing here, unlike Excel, where it closes the workbook.
        ''' </summary>
        Public Sub Close()
        End Sub

        ''' <summary>Writes every sheet to path as XML Spreadsheet 2003.</summary>
        Public Sub SaveAs(ByVal path As String)
            Dim ns As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim root As New XElement(ns + "Workbook", New XAttribute(XNamespace.Xmlns + "ss", ns.NamespaceName))
            For Each sheet In Worksheets.List
                Dim table As New XElement(ns + "Table")
                Dim rows = From c In sheet.Cells Let rc = Worksheet.Split(c.Key)
                           Where c.Value IsNot Nothing AndAlso Not IsDBNull(c.Value)
                           Order By rc.Item2, rc.Item1 Group By r = rc.Item2 Into Group
                For Each row In rows
                    Dim xr As New XElement(ns + "Row", New XAttribute(ns + "Index", row.r))
                    For Each c In row.Group
                        Dim num = TypeOf c.c.Value Is Double OrElse TypeOf c.c.Value Is Single OrElse TypeOf c.c.Value Is Decimal OrElse
                                  TypeOf c.c.Value Is Integer OrElse TypeOf c.c.Value Is Long OrElse TypeOf c.c.Value Is Short
                        xr.Add(New XElement(ns + "Cell", New XAttribute(ns + "Index", c.rc.Item1),
                                   New XElement(ns + "Data", New XAttribute(ns + "Type", If(num, "Number", "String")),
                                                If(num, Convert.ToString(c.c.Value, Globalization.CultureInfo.InvariantCulture), c.c.Value.ToString()))))
                    Next
                    table.Add(xr)
                Next
                root.Add(New XElement(ns + "Worksheet", New XAttribute(ns + "Name", sheet.Name), table))
            Next
            root.Save(path)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly List As New List(Of Worksheet)
        Private ReadOnly Book As Workbook

        Friend Sub New(ByVal book As Workbook)
            Me.Book = book
        End Sub

        ''' <summary>A sheet by its name, whatever the case; an unknown name throws.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Worksheet
            Get
                Return List.First(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        ''' <summary>Adds a sheet named SheetN, after the sheet given or else before it, or at the end.</summary>
        Public Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing,
                            Optional ByVal Count As Object = Nothing, Optional ByVal Type As Object = Nothing,
                            Optional ByVal Name As String = Nothing) As Worksheet
            ' Count and Type are ignored, so one sheet is added whatever Count asks, unlike Excel.
            Dim sheet As New Worksheet With {.Name = If(Name, "Sheet" & (List.Count + 1)), .Book = Book}
            If TypeOf After Is Worksheet Then
                List.Insert(List.IndexOf(After) + 1, sheet)
            ElseIf TypeOf Before Is Worksheet Then
                List.Insert(List.IndexOf(Before), sheet)
            Else
                List.Add(sheet)
            End If
            Return sheet
        End Function
    End Class

    Public Class _Worksheet
        Public Name As String
        Friend Book As Workbook
        Friend ReadOnly Cells As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>
        ''' This Columns belongs to no sheet, so reading or writing its Value throws, unlike Excel,
        ''' where Columns covers every column of the sheet.
        ''' </summary>
        Public ReadOnly Columns As New Range(Nothing, Nothing, Nothing)

        Public Function Range(ByVal cell1 As String, Optional ByVal cell2 As String = Nothing) As Range
            Return New Range(Me, cell1, cell2)
        End Function

        Public Sub SaveAs(ByVal path As String)
            Book.SaveAs(path)
        End Sub

        Public Sub Activate()
        End Sub

        Friend Shared Function ColumnName(ByVal n As Integer) As String
            Return If(n > 26, ColumnName((n - 1) \ 26), "") & ChrW(AscW("A"c) + (n - 1) Mod 26)
        End Function

        ''' <summary>"B12" gives (2, 12).</summary>
        Friend Shared Function Split(ByVal address As String) As Tuple(Of Integer, Integer)
            Dim col = 0, i = 0
            Do While Char.IsLetter(address(i))
                col = col * 26 + (AscW(Char.ToUpperInvariant(address(i))) - AscW("A"c) + 1)
                i += 1
            Loop
            Return Tuple.Create(col, CInt(address.Substring(i)))
        End Function
    End Class

    Public Class Worksheet
        Inherits _Worksheet
    End Class

    Public Class Font
        Public Bold As Boolean
        Public Size As Object
    End Class

    Public Class Range
        Private ReadOnly Sheet As _Worksheet
        Private ReadOnly Address As String
        ''' <summary>
        ''' Font, ColumnWidth and the alignments are only held, and SaveAs writes none of them,
        ''' unlike Excel, where they format the cells.
        ''' </summary>
        Public ReadOnly Font As New Font
        Public ColumnWidth As Object
        Public HorizontalAlignment As Object
        Public VerticalAlignment As Object

        Friend Sub New(ByVal sheet As _Worksheet, ByVal cell1 As String, ByVal cell2 As String)
            Me.Sheet = sheet
            ' cell2 is dropped, so Value reads and writes only cell1, unlike Excel, where a
            ' two-cell range covers the whole block between them.
            Address = cell1
        End Sub

        ''' <summary>The first cell's value; Nothing for an empty cell.</summary>
        Public Property Value() As Object
            Get
                Dim v As Object = Nothing
                Sheet.Cells.TryGetValue(Address, v)
                Return v
            End Get
            Set(ByVal v As Object)
                Sheet.Cells(Address) = v
            End Set
        End Property
    End Class
End Namespace
