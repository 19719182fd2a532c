' Stand-in for Microsoft.Office.Interop.Excel (Excel automation over COM), which is not to be had
' here. It gives only the members that the Excel exports in AllRecords, NearExpiryListForm and
' PayRolls call. The cells and styles they set go into a ClosedXML workbook, and SaveAs writes that
' workbook as a real .xlsx file. No Excel process is started, so Quit only closes open workbooks.
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Class Application

        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>
        ''' Kept for the callers. No alert is ever shown here, and SaveAs always replaces an
        ''' existing file, as Excel does with alerts off.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True

        Public Sub Quit()
            For Each Book As Workbook In Workbooks.OpenBooks.ToArray()
                Book.Close()
            Next
        End Sub

    End Class

    Public Class Workbooks

        Friend ReadOnly OpenBooks As New List(Of Workbook)

        ''' <summary>
        ''' Makes a new empty workbook. The callers pass Missing.Value, so no template is used.
        ''' </summary>
        Public Function Add(Template As Object) As Workbook
            Dim Book As New Workbook(Me)
            OpenBooks.Add(Book)
            Return Book
        End Function

    End Class

    Public Class Workbook

        Private ReadOnly Owner As Workbooks
        Private ReadOnly Book As New XLWorkbook

        Friend Sub New(owner As Workbooks)
            Me.Owner = owner
            ' A new Excel workbook has one empty sheet called Sheet1.
            Book.Worksheets.Add("Sheet1")
        End Sub

        ''' <summary>
        ''' The sheet with the given name; ClosedXML, like Excel, ignores the case of the name.
        ''' </summary>
        Public ReadOnly Property Sheets(Index As Object) As Object
            Get
                Return New Worksheet(Book.Worksheet(CStr(Index)))
            End Get
        End Property

        Public Sub SaveAs(Filename As String)
            Book.SaveAs(Filename)
        End Sub

        ''' <summary>Unsaved changes are dropped, so SaveChanges has nothing to decide here.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            Owner.OpenBooks.Remove(Me)
            Book.Dispose()
        End Sub

    End Class

    Public Class Worksheet

        Private ReadOnly Sheet As IXLWorksheet

        Friend Sub New(sheet As IXLWorksheet)
            Me.Sheet = sheet
        End Sub

        ''' <summary>
        ''' The cells of the sheet: Cells(row, column) is one cell, both 1-based.
        ''' </summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet)
            End Get
        End Property

        ''' <summary>
        ''' The rows of the sheet: Rows("1:1") is row 1.
        ''' </summary>
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet)
            End Get
        End Property

        ''' <summary>
        ''' Saves the whole workbook that holds this sheet.
        ''' </summary>
        Public Sub SaveAs(Filename As String)
            Sheet.Workbook.SaveAs(Filename)
        End Sub

    End Class

    Public Class Range

        Private ReadOnly Sheet As IXLWorksheet
        Private ReadOnly Style As IXLStyle

        ''' <summary>
        ''' A range is either the whole sheet, which hands out its cells and rows, or one cell or
        ''' whole rows, given by their style.
        ''' </summary>
        Friend Sub New(sheet As IXLWorksheet, Optional style As IXLStyle = Nothing)
            Me.Sheet = sheet
            Me.Style = style
        End Sub

        ''' <summary>
        ''' Item(row, column) is one cell, as Cells(row, column) uses it; Item(rows), e.g. "1:1",
        ''' is whole rows, as Rows("1:1") uses it. Setting a cell sets its value, which ClosedXML,
        ''' like Excel, stores as a number, date or boolean when the text reads as one.
        ''' </summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If ColumnIndex Is Nothing Then Return New Range(Sheet, Sheet.Rows(CStr(RowIndex)).Style)
                Return New Range(Sheet, Sheet.Cell(CInt(RowIndex), CInt(ColumnIndex)).Style)
            End Get
            Set(value As Object)
                Sheet.Cell(CInt(RowIndex), CInt(ColumnIndex)).Value = value
            End Set
        End Property

        Public WriteOnly Property HorizontalAlignment As XlHAlign
            Set(value As XlHAlign)
                If value = XlHAlign.xlHAlignCenter Then Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Style.Font)
            End Get
        End Property

    End Class

    Public Class Font

        Private ReadOnly Style As IXLFont

        Friend Sub New(style As IXLFont)
            Me.Style = style
        End Sub

        ''' <summary>
        ''' A style name as Excel shows it, such as "Bold", "Italic" or "Bold Italic".
        ''' </summary>
        Public WriteOnly Property FontStyle As String
            Set(value As String)
                Style.Bold = value.Contains("Bold")
                Style.Italic = value.Contains("Italic")
            End Set
        End Property

        Public WriteOnly Property Size As Double
            Set(value As Double)
                Style.FontSize = value
            End Set
        End Property

    End Class

End Namespace
