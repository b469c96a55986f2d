' Stand-in for Microsoft Excel's COM automation object (see Application.vb): the Workbook, written
' with NPOI on SaveAs.

Public Class Workbook

    Private ReadOnly X_Sheets As New List(Of Worksheet) From {New Worksheet("Foglio1")}

    Public ReadOnly Property Worksheets(ByVal Index As Integer) As Worksheet
        Get
            Return X_Sheets(Index - 1)
        End Get
    End Property

    ''' <summary>
    ''' Writes the workbook to Filename ("\" is taken as the folder separator, as on Windows) in the
    ''' format its extension asks for: .xls as BIFF8 (HSSF), any other as Office Open XML (XSSF).
    ''' </summary>
    Public Sub SaveAs(ByVal Filename As String)
        Dim X_File As String = Filename.Replace("\"c, Path.DirectorySeparatorChar)
        Dim X_Book As IWorkbook
        If Path.GetExtension(X_File).ToLowerInvariant = ".xls" Then X_Book = New HSSFWorkbook Else X_Book = New XSSFWorkbook
        For Each X_Sheet As Worksheet In X_Sheets
            X_Sheet.Write(X_Book)
        Next
        Using X_Stream As New FileStream(X_File, FileMode.Create)
            X_Book.Write(X_Stream)
        End Using
    End Sub

End Class
