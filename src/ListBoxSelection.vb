Option Compare Text
''' <summary>
''' Holds a list box reference and three counters: First is the current count, Second the total,
''' Third the checked count.
''' </summary>
Public NotInheritable Class ListBoxSelection
    Private m_clbPartiteDaEsportare As Windows.Forms.CheckedListBox = New Windows.Forms.CheckedListBox()
    Private m_intCurrentCount As Integer
    Private m_intCheckCount As Integer
    Private m_intTotCount As Integer

    ''' <summary>
    ''' Setter order does not matter, since each setter only stores its value; the passed list box
    ''' replaces the one created at declaration.
    ''' </summary>
    Sub New(ByVal clbPartiteDaEsportare As System.Windows.Forms.CheckedListBox, ByVal p_CurrentCount As Integer, _
            ByVal p_TotCount As Integer, ByVal p_CheckCount As Integer)
        Call Me.SetListBox(clbPartiteDaEsportare)
        Call Me.SetFirstValue(p_CurrentCount)
        Call Me.SetThirdValue(p_CheckCount)
        Call Me.SetSecondValue(p_TotCount)
    End Sub

    Public Function GetListBox() As Windows.Forms.CheckedListBox
        Return m_clbPartiteDaEsportare
    End Function

    Public Sub SetListBox(ByVal value As Windows.Forms.CheckedListBox)
        m_clbPartiteDaEsportare = value
    End Sub

    Public Function GetFirstValue() As Integer
        Return m_intCurrentCount
    End Function

    Public Sub SetFirstValue(ByVal value As Integer)
        m_intCurrentCount = value
    End Sub

    Public Function GetThirdValue() As Integer
        Return m_intCheckCount
    End Function

    Public Sub SetThirdValue(ByVal value As Integer)
        m_intCheckCount = value
    End Sub

    Public Function GetSecondValue() As Integer
        Return m_intTotCount
    End Function

    Public Sub SetSecondValue(ByVal value As Integer)
        m_intTotCount = value
    End Sub

End Class
