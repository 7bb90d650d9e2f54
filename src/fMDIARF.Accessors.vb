''' <summary>
''' The Operazione menu items and toolbar buttons that the operation windows switch on and off
''' (OperationsForm.UpdateButtonStates, FinalizeDay, ConfigureSelected, RefreshOperationState and
''' HandleFormClosing). Items 1-4 are always on, 5-6 only before the first start, 7-8 until the
''' end, 9-10 from the start to the end, 11 is Fine operazione. The other names reach the same
''' items by the role the calling code gives them.
''' </summary>
Partial Class fMDIARF

    Public Function GetOperationMenuItem1() As ToolStripItem
        Return ConfiguraToolStripMenuItem
    End Function

    Public Function GetOperationMenuItem2() As ToolStripItem
        Return ConfiguraToolStripButton
    End Function

    Public Function GetOperationMenuItem3() As ToolStripItem
        Return StampaToolStripMenuItem
    End Function

    Public Function GetOperationMenuItem4() As ToolStripItem
        Return StampaToolStripButton
    End Function

    Public Function GetOperationMenuItem5() As ToolStripItem
        Return AggiungiSquadraToolStripMenuItem
    End Function

    Public Function GetOperationMenuItem6() As ToolStripItem
        Return CancellaSquadraToolStripMenuItem
    End Function

    Public Function GetOperationMenuItem7() As ToolStripItem
        Return AvviaOperazioneToolStripMenuItem
    End Function

    Public Function GetOperationMenuItem8() As ToolStripItem
        Return AvviaToolStripButton
    End Function

    Public Function GetOperationMenuItem9() As ToolStripItem
        Return AcquisisciDatiToolStripMenuItem
    End Function

    Public Function GetOperationMenuItem10() As ToolStripItem
        Return AcquisisciToolStripButton
    End Function

    Public Function GetOperationMenuItem11() As ToolStripItem
        Return FineOperazioneToolStripMenuItem
    End Function

    Public Function GetStartMenuItem() As ToolStripItem
        Return AvviaOperazioneToolStripMenuItem
    End Function

    Public Function GetConfigMenuItem() As ToolStripItem
        Return AvviaToolStripButton
    End Function

    Public Function GetStopMenuItem() As ToolStripItem
        Return FineOperazioneToolStripMenuItem
    End Function

    Public Function GetReportMenuItem() As ToolStripItem
        Return AcquisisciToolStripButton
    End Function

    Public Function GetEditMenuItem() As ToolStripItem
        Return AcquisisciDatiToolStripMenuItem
    End Function

    Public Function GetAcquisizProprieSquadMenuItem() As ToolStripItem
        Return AggiungiSquadraToolStripMenuItem
    End Function

    Public Function GetSchemiFormazMenuItem() As ToolStripItem
        Return CancellaSquadraToolStripMenuItem
    End Function

    Public Function GetRosaProprieSquadMenuItem() As ToolStripItem
        Return AcquisisciDatiToolStripMenuItem
    End Function

    Public Function GetDataOperazMenuItem() As ToolStripItem
        Return ConfiguraToolStripMenuItem
    End Function

    Public Function GetAddTabMenuItem() As ToolStripItem
        Return ConfiguraToolStripButton
    End Function

    Public Function GetDelTabMenuItem() As ToolStripItem
        Return FineOperazioneToolStripMenuItem
    End Function

    Public Function GetInserimFascMenuItem() As ToolStripItem
        Return AvviaOperazioneToolStripMenuItem
    End Function

    Public Function GetInserimProspMenuItem() As ToolStripItem
        Return AvviaToolStripButton
    End Function

    Public Function GetInserimRefMenuItem() As ToolStripItem
        Return AcquisisciToolStripButton
    End Function

    Public Function GetInserimListaMenuItem() As ToolStripItem
        Return StampaToolStripMenuItem
    End Function

    Public Function GetSalvRosaMenuItem() As ToolStripItem
        Return StampaToolStripButton
    End Function
End Class
