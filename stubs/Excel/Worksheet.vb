' Stand-in for Microsoft Excel's COM automation object (see Application.vb): the Worksheet keeps the
' cell values and the formats set on cells, whole rows and whole columns until the workbook is saved.

Public Class Worksheet

    Private ReadOnly X_Name As String
    Private X_Seq As Integer
    ' Keys are (row, column) counted from 1; row 0 stands for a whole column, column 0 for a whole row.
    Private ReadOnly X_Values As New Dictionary(Of (Integer, Integer), String)
    Private ReadOnly X_Formats As New Dictionary(Of (Integer, Integer), Dictionary(Of String, (Seq As Integer, Value As Object)))
    Private ReadOnly X_Widths As New Dictionary(Of Integer, Double)
    Friend ReadOnly Merges As New List(Of Range)

    Friend Sub New(ByVal Name As String)
        X_Name = Name
    End Sub

    Public Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Object
        Get
            Return New Range(Me, RowIndex, ColumnIndex, RowIndex, ColumnIndex)
        End Get
        Set(ByVal value As Object)
            ' Every value is stored as its string, so a number assigned to a cell reaches the file
            ' as a text cell, unlike Excel, which keeps it as a number.
            X_Values((RowIndex, ColumnIndex)) = CStr(value)
        End Set
    End Property

    ''' <summary>A cell ("A1") or a block of cells ("A1:O1").</summary>
    Public ReadOnly Property Range(ByVal Cell1 As String) As Range
        Get
            ' Only plain references such as "A1" or "A1:O1" are read here, unlike Excel, which
            ' also takes absolute forms like "$A$1" and range names.
            Dim X_Ends = Cell1.Split(":"c).Select(AddressOf Cell_Of).ToArray
            Return New Range(Me, X_Ends(0).Item1, X_Ends(0).Item2, X_Ends.Last.Item1, X_Ends.Last.Item2)
        End Get
    End Property

    Private Shared Function Cell_Of(ByVal X_Ref As String) As (Integer, Integer)
        Dim X_Col As Integer = 0
        Dim X_Pos As Integer = 0
        While Char.IsLetter(X_Ref(X_Pos))
            X_Col = X_Col * 26 + AscW(Char.ToUpperInvariant(X_Ref(X_Pos))) - AscW("A"c) + 1
            X_Pos += 1
        End While
        Return (CInt(X_Ref.Substring(X_Pos)), X_Col)
    End Function

    Friend Sub Set_Format(ByVal X_Area As Range, ByVal X_Key As String, ByVal X_Value As Object)
        X_Seq += 1
        For X_Row As Integer = X_Area.R1 To X_Area.R2
            For X_Col As Integer = X_Area.C1 To X_Area.C2
                If Not X_Formats.ContainsKey((X_Row, X_Col)) Then X_Formats((X_Row, X_Col)) = New Dictionary(Of String, (Seq As Integer, Value As Object))
                X_Formats((X_Row, X_Col))(X_Key) = (X_Seq, X_Value)
            Next
        Next
    End Sub

    ''' <summary>The format of a cell, as Excel keeps it: what was set last on its column, its row or itself.</summary>
    Private Function Format_Of(ByVal X_Row As Integer, ByVal X_Col As Integer) As Dictionary(Of String, Object)
        Dim X_Last As New Dictionary(Of String, (Seq As Integer, Value As Object))
        Dim X_Set As Dictionary(Of String, (Seq As Integer, Value As Object)) = Nothing
        For Each X_Key In {(0, X_Col), (X_Row, 0), (X_Row, X_Col)}
            If X_Formats.TryGetValue(X_Key, X_Set) Then
                For Each X_Pair In X_Set
                    If Not X_Last.ContainsKey(X_Pair.Key) OrElse X_Last(X_Pair.Key).Seq < X_Pair.Value.Seq Then X_Last(X_Pair.Key) = X_Pair.Value
                Next
            End If
        Next
        Return X_Last.ToDictionary(Function(X_Pair) X_Pair.Key, Function(X_Pair) X_Pair.Value.Value)
    End Function

    ''' <summary>Excel's AutoFit: each column as wide as its longest text in its font; merged cells do not count.</summary>
    Friend Sub Auto_Fit(ByVal X_C1 As Integer, ByVal X_C2 As Integer)
        For X_Col As Integer = X_C1 To X_C2
            X_Widths.Remove(X_Col)
        Next
        For Each X_Cell In X_Values
            Dim X_Row As Integer = X_Cell.Key.Item1
            Dim X_Col As Integer = X_Cell.Key.Item2
            If X_Col < X_C1 OrElse X_Col > X_C2 OrElse Merges.Any(Function(X_M) X_M.Covers(X_Row, X_Col)) Then Continue For
            Dim X_Format = Format_Of(X_Row, X_Col)
            Dim X_Size As Double = If(X_Format.ContainsKey("Size"), CDbl(X_Format("Size")), 11)
            Dim X_Bold As Boolean = X_Format.ContainsKey("Bold") AndAlso CBool(X_Format("Bold"))
            ' The width is estimated from the character count, the size and the boldness, not
            ' measured with the font as Excel does, and the font name is ignored: 10 characters at
            ' size 11 in bold give 10 * 11 / 11 * 1.1 + 1 = 12.
            Dim X_Width As Double = X_Cell.Value.Length * X_Size / 11 * If(X_Bold, 1.1, 1) + 1
            If Not X_Widths.ContainsKey(X_Col) OrElse X_Widths(X_Col) < X_Width Then X_Widths(X_Col) = X_Width
        Next
    End Sub

    Friend Sub Write(ByVal X_Book As IWorkbook)
        Dim X_Sheet As ISheet = X_Book.CreateSheet(X_Name)
        Dim X_Styles As New Dictionary(Of String, ICellStyle)
        ' Whole rows and columns first: NPOI gives their style to the cells they already have.
        For Each X_Key In X_Values.Keys.Union(X_Formats.Keys).OrderBy(Function(X_K) Math.Min(X_K.Item1, X_K.Item2))
            Dim X_Style As ICellStyle = Style_Of(X_Book, X_Styles, Format_Of(X_Key.Item1, X_Key.Item2))
            If X_Key.Item1 = 0 Then
                X_Sheet.SetDefaultColumnStyle(X_Key.Item2 - 1, X_Style)
                Continue For
            End If
            Dim X_Row As IRow = If(X_Sheet.GetRow(X_Key.Item1 - 1), X_Sheet.CreateRow(X_Key.Item1 - 1))
            If X_Key.Item2 = 0 Then
                X_Row.RowStyle = X_Style
            Else
                Dim X_Cell As ICell = X_Row.CreateCell(X_Key.Item2 - 1)
                If X_Style IsNot Nothing Then X_Cell.CellStyle = X_Style
                If X_Values.ContainsKey(X_Key) Then X_Cell.SetCellValue(X_Values(X_Key))
            End If
        Next
        For Each X_Merge As Range In Merges
            X_Sheet.AddMergedRegion(New CellRangeAddress(X_Merge.R1 - 1, X_Merge.R2 - 1, X_Merge.C1 - 1, X_Merge.C2 - 1))
        Next
        For Each X_Width In X_Widths
            X_Sheet.SetColumnWidth(X_Width.Key - 1, CInt(Math.Min(255, X_Width.Value) * 256))
        Next
    End Sub

    ''' <summary>One NPOI style for each different format (an .xls holds about 4000 at most).</summary>
    Private Shared Function Style_Of(ByVal X_Book As IWorkbook, ByVal X_Styles As Dictionary(Of String, ICellStyle), ByVal X_Format As Dictionary(Of String, Object)) As ICellStyle
        If X_Format.Count = 0 Then Return Nothing
        Dim X_Sign As String = String.Join(";", X_Format.OrderBy(Function(X_P) X_P.Key).Select(Function(X_P) X_P.Key & "=" & X_P.Value.ToString))
        If X_Styles.ContainsKey(X_Sign) Then Return X_Styles(X_Sign)
        Dim X_Style As ICellStyle = X_Book.CreateCellStyle
        If X_Format.ContainsKey("Bold") OrElse X_Format.ContainsKey("Name") OrElse X_Format.ContainsKey("Size") Then
            Dim X_Font As IFont = X_Book.CreateFont
            If X_Format.ContainsKey("Bold") Then X_Font.IsBold = CBool(X_Format("Bold"))
            If X_Format.ContainsKey("Name") Then X_Font.FontName = CStr(X_Format("Name"))
            If X_Format.ContainsKey("Size") Then X_Font.FontHeightInPoints = CDbl(X_Format("Size"))
            X_Style.SetFont(X_Font)
        End If
        If X_Format.ContainsKey("HorizontalAlignment") Then
            Select Case CInt(X_Format("HorizontalAlignment"))
                Case -4108 : X_Style.Alignment = HorizontalAlignment.Center
                Case -4152 : X_Style.Alignment = HorizontalAlignment.Right
                Case -4131 : X_Style.Alignment = HorizontalAlignment.Left
            End Select
        End If
        If X_Format.ContainsKey("NumberFormat") Then X_Style.DataFormat = X_Book.CreateDataFormat.GetFormat(CStr(X_Format("NumberFormat")))
        If X_Format.ContainsKey("LineStyle") OrElse X_Format.ContainsKey("Weight") Then
            ' Excel draws a continuous line once either is set; Weight gives its thickness (xlThin = 2 if unset).
            Dim X_Line As BorderStyle
            Select Case CInt(If(X_Format.ContainsKey("Weight"), X_Format("Weight"), 2))
                Case 1 : X_Line = BorderStyle.Hair
                Case -4138 : X_Line = BorderStyle.Medium
                Case 4 : X_Line = BorderStyle.Thick
                Case Else : X_Line = BorderStyle.Thin
            End Select
            X_Style.BorderTop = X_Line
            X_Style.BorderBottom = X_Line
            X_Style.BorderLeft = X_Line
            X_Style.BorderRight = X_Line
        End If
        X_Styles(X_Sign) = X_Style
        Return X_Style
    End Function

End Class
