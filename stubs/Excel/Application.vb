' Stand-in for Microsoft Excel's COM automation object "Excel.Application", which frm_Export creates
' late-bound with CreateObject. There is no Excel nor COM here: the workbook is kept in memory and
' SaveAs writes it with NPOI. Only the members that the program calls are here.

<ProgId("Excel.Application")>
Public Class Application

    ''' <summary>The version string of Excel 2016.</summary>
    Public ReadOnly Property Version As String = "16.0"

    Public ReadOnly Property Workbooks As New Workbooks

    ''' <summary>There is no window to show: the value is only kept.</summary>
    Public Property Visible As Boolean

    ''' <summary>There are no prompts: SaveAs always overwrites, the value is only kept.</summary>
    Public Property DisplayAlerts As Boolean = True

End Class

Public Class Workbooks

    ''' <summary>A new workbook with one sheet, as Excel 2016 makes it.</summary>
    Public Function Add() As Workbook
        Return New Workbook
    End Function

End Class
