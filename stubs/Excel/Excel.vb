' Stand-in for Excel's interop (Microsoft.Office.Interop.Excel): there is no COM or Excel here.
' It holds only the members that the program calls, and SaveAs writes a real .xls workbook
' through NPOI's HSSF. Cells are 1-based as in Excel; a text that starts with an apostrophe is
' stored as text without it, as Excel does; numbers stay numbers.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
    End Enum

    Public Enum XlSaveAsAccessMode
        xlExclusive = 3
    End Enum

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>A new workbook with one sheet, Sheet1.</summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Return New Workbook()
        End Function
    End Class

    Public Class Workbook
        Private o_Book As New HSSFWorkbook()
        Private o_Sheets As New List(Of Worksheet)

        Friend Sub New()
            o_Sheets.Add(New Worksheet(o_Book.CreateSheet("Sheet1")))
        End Sub

        ''' <summary>The sheet of that name, compared without regard to case as Excel does.</summary>
        Public ReadOnly Property Sheets(ByVal Index As Object) As Worksheet
            Get
                For Each oSheet As Worksheet In o_Sheets
                    If String.Equals(oSheet.o_Sheet.SheetName, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return oSheet
                Next
                Throw New ArgumentException("No sheet named " & CStr(Index))
            End Get
        End Property

        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing,
                          Optional ByVal CreateBackup As Object = Nothing, Optional ByVal AccessMode As Object = Nothing,
                          Optional ByVal ConflictResolution As Object = Nothing, Optional ByVal AddToMru As Object = Nothing,
                          Optional ByVal TextCodepage As Object = Nothing, Optional ByVal TextVisualLayout As Object = Nothing,
                          Optional ByVal Local As Object = Nothing)
            Using oStream As New IO.FileStream(CStr(Filename), IO.FileMode.Create)
                o_Book.Write(oStream)
            End Using
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal Filename As Object = Nothing,
                         Optional ByVal RouteWorkbook As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Friend o_Sheet As ISheet

        Friend Sub New(ByVal oSheet As ISheet)
            o_Sheet = oSheet
        End Sub

        Public WriteOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Object
            Set(ByVal value As Object)
                Dim oRow As IRow = If(o_Sheet.GetRow(RowIndex - 1), o_Sheet.CreateRow(RowIndex - 1))
                Dim oCell As ICell = oRow.CreateCell(ColumnIndex - 1)
                If TypeOf value Is String Then
                    Dim s_Text As String = CStr(value)
                    If s_Text.StartsWith("'") Then s_Text = s_Text.Substring(1)
                    oCell.SetCellValue(s_Text)
                ElseIf value IsNot Nothing Then
                    oCell.SetCellValue(Convert.ToDouble(value))
                End If
            End Set
        End Property
    End Class

End Namespace
