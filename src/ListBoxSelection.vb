' Carries a CheckedListBox and three counters as one object, each value set through the
' constructor or a setter and read back through its getter. Nothing ties the counters to the list
' box or to each other, so callers keep them consistent.
Option Compare Text
''' <summary>
''' Holds a list box reference and three counters: the current count, the total and the checked
''' count.
''' </summary>
Public NotInheritable Class ListBoxSelection
    Private m_clbPartiteDaEsportare As Windows.Forms.CheckedListBox = New Windows.Forms.CheckedListBox()
    Private m_intCurrentCount As Integer
    Private m_intCheckCount As Integer
    Private m_intTotCount As Integer

    ''' <summary>
    ''' Arguments arrive as current, total, checked, unlike the field order, so positional calls
    ''' must follow this signature.
    ''' </summary>
    Sub New(ByVal clbPartiteDaEsportare As System.Windows.Forms.CheckedListBox, ByVal p_CurrentCount As Integer, _
            ByVal p_TotCount As Integer, ByVal p_CheckCount As Integer)
        Call Me.SetListBox(clbPartiteDaEsportare)
        Call Me.SetCurrentCount(p_CurrentCount)
        Call Me.SetCheckedCount(p_CheckCount)
        Call Me.SetTotalCount(p_TotCount)
    End Sub

    Public Function GetListBox() As Windows.Forms.CheckedListBox
        Return m_clbPartiteDaEsportare
    End Function

    ''' <summary>
    ''' Stores the caller's control reference, so later changes to that list box show through
    ''' GetListBox.
    ''' </summary>
    Public Sub SetListBox(ByVal value As Windows.Forms.CheckedListBox)
        m_clbPartiteDaEsportare = value
    End Sub

    Public Function GetCurrentCount() As Integer
        Return m_intCurrentCount
    End Function

    Public Sub SetCurrentCount(ByVal value As Integer)
        m_intCurrentCount = value
    End Sub

    Public Function GetCheckedCount() As Integer
        Return m_intCheckCount
    End Function

    Public Sub SetCheckedCount(ByVal value As Integer)
        m_intCheckCount = value
    End Sub

    Public Function GetTotalCount() As Integer
        Return m_intTotCount
    End Function

    Public Sub SetTotalCount(ByVal value As Integer)
        m_intTotCount = value
    End Sub

End Class
