' Stand-in for Microsoft Excel's COM automation object (see Application.vb): Range, with its Font and
' Borders. A range names cells of its sheet; what is set on it is kept by the sheet.

Public Class Range

    Friend ReadOnly Sheet As Worksheet
    ' First and last row and column, counted from 1; rows 0 to 0 stand for every row, columns 0 to 0 for every column.
    Friend ReadOnly R1, C1, R2, C2 As Integer

    Friend Sub New(ByVal Owner As Worksheet, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer)
        Sheet = Owner
        R1 = Row1
        C1 = Col1
        R2 = Row2
        C2 = Col2
    End Sub

    Friend Function Covers(ByVal X_Row As Integer, ByVal X_Col As Integer) As Boolean
        Return X_Row >= R1 AndAlso X_Row <= R2 AndAlso X_Col >= C1 AndAlso X_Col <= C2
    End Function

    Public ReadOnly Property EntireRow As Range
        Get
            Return New Range(Sheet, R1, 0, R2, 0)
        End Get
    End Property

    Public ReadOnly Property EntireColumn As Range
        Get
            Return New Range(Sheet, 0, C1, 0, C2)
        End Get
    End Property

    Public ReadOnly Property Font As Font
        Get
            Return New Font(Me)
        End Get
    End Property

    Public ReadOnly Property Borders As Borders
        Get
            Return New Borders(Me)
        End Get
    End Property

    ''' <summary>-4108 xlCenter, -4152 xlRight, -4131 xlLeft.</summary>
    Public WriteOnly Property HorizontalAlignment As Integer
        Set(ByVal value As Integer)
            Sheet.Set_Format(Me, "HorizontalAlignment", value)
        End Set
    End Property

    Public WriteOnly Property NumberFormat As String
        Set(ByVal value As String)
            Sheet.Set_Format(Me, "NumberFormat", value)
        End Set
    End Property

    Public WriteOnly Property MergeCells As Boolean
        Set(ByVal value As Boolean)
            Sheet.Merges.RemoveAll(Function(X_Merge) X_Merge.Covers(R1, C1))
            If value Then Sheet.Merges.Add(Me)
        End Set
    End Property

    Public Sub AutoFit()
        Sheet.Auto_Fit(C1, C2)
    End Sub

End Class

Public Class Font

    Private ReadOnly X_Range As Range

    Friend Sub New(ByVal Owner As Range)
        X_Range = Owner
    End Sub

    Public WriteOnly Property Bold As Boolean
        Set(ByVal value As Boolean)
            X_Range.Sheet.Set_Format(X_Range, "Bold", value)
        End Set
    End Property

    Public WriteOnly Property Name As String
        Set(ByVal value As String)
            X_Range.Sheet.Set_Format(X_Range, "Name", value)
        End Set
    End Property

    Public WriteOnly Property Size As Double
        Set(ByVal value As Double)
            X_Range.Sheet.Set_Format(X_Range, "Size", value)
        End Set
    End Property

End Class

''' <summary>The four edges of every cell of the range (Borders with no index).</summary>
Public Class Borders

    Private ReadOnly X_Range As Range

    Friend Sub New(ByVal Owner As Range)
        X_Range = Owner
    End Sub

    ''' <summary>1 xlContinuous.</summary>
    Public WriteOnly Property LineStyle As Integer
        Set(ByVal value As Integer)
            X_Range.Sheet.Set_Format(X_Range, "LineStyle", value)
        End Set
    End Property

    ''' <summary>1 xlHairline, 2 xlThin, -4138 xlMedium, 4 xlThick.</summary>
    Public WriteOnly Property Weight As Integer
        Set(ByVal value As Integer)
            X_Range.Sheet.Set_Format(X_Range, "Weight", value)
        End Set
    End Property

End Class
