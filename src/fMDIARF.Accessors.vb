''' <summary>
''' The Operazione menu items and toolbar buttons that the operation windows switch on and off
''' (OperationsForm.UpdateButtonStates, FinalizeDay, ConfigureSelected, RefreshOperationState and
''' HandleFormClosing), numbered in the order UpdateButtonStates lists them. Items 1-4 (the
''' Configura and Stampa items and buttons) are always on, 5-6 (AggiungiSquadra, CancellaSquadra)
''' only before the first start, 7-8 (AvviaOperazione, Avvia) until the end, 9-10 (AcquisisciDati,
''' Acquisisci) from the start to the end, 11 is Fine operazione. The other names reach the same
''' items by the role the calling code gives them.
''' </summary>
Partial Class fMDIARF

    Public Function GetConfiguraToolStripMenuItem() As ToolStripItem
        Return ConfiguraToolStripMenuItem
    End Function

    Public Function GetConfiguraToolStripButton() As ToolStripItem
        Return ConfiguraToolStripButton
    End Function

    Public Function GetStampaToolStripMenuItem() As ToolStripItem
        Return StampaToolStripMenuItem
    End Function

    Public Function GetStampaToolStripButton() As ToolStripItem
        Return StampaToolStripButton
    End Function

    Public Function GetAggiungiSquadraToolStripMenuItem() As ToolStripItem
        Return AggiungiSquadraToolStripMenuItem
    End Function

    Public Function GetCancellaSquadraToolStripMenuItem() As ToolStripItem
        Return CancellaSquadraToolStripMenuItem
    End Function

    Public Function GetAvviaOperazioneToolStripMenuItem() As ToolStripItem
        Return AvviaOperazioneToolStripMenuItem
    End Function

    Public Function GetAvviaToolStripButton() As ToolStripItem
        Return AvviaToolStripButton
    End Function

    Public Function GetAcquisisciDatiToolStripMenuItem() As ToolStripItem
        Return AcquisisciDatiToolStripMenuItem
    End Function

    Public Function GetAcquisisciToolStripButton() As ToolStripItem
        Return AcquisisciToolStripButton
    End Function

    Public Function GetFineOperazioneToolStripMenuItem() As ToolStripItem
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
