''' <summary>
''' Pairs a DataGridViewRow with an integer index. The constructor sets both through the setters,
''' and they can be replaced later. No checks or derived state are kept.
''' </summary>
Public Class RankedRow
    Private riga As DataGridViewRow
    Private indice As Integer
    Public Sub New(ByVal row As DataGridViewRow, ByVal index As Integer)
        SetRow(row)
        SetIndex(index)
    End Sub
#Region "METODI"
    Public Function GetRow() As DataGridViewRow
        Return riga
    End Function
    Public Sub SetRow(ByVal par As DataGridViewRow)
        riga = par
    End Sub
    Public Function GetIndex() As Integer
        Return indice
    End Function
    Public Sub SetIndex(ByVal par As Integer)
        indice = par
    End Sub
#End Region
End Class
