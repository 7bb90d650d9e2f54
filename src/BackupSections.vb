' Element types of the report lists that DatabaseBackupExporter declares and never fills
' (rptBcp, rptClassifica, rptClassificaMarcatori, rptConfrontoTeam, rptStatisticheSquadre).
' Nothing reads or writes their members, so they have none.

Public NotInheritable Class BackupSectionA
End Class

Public NotInheritable Class BackupSectionB
End Class

Public NotInheritable Class BackupSectionC
End Class

Public NotInheritable Class BackupSectionE
End Class

Public NotInheritable Class BackupSectionF
End Class
