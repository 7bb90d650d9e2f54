' Element types of the report lists that DatabaseBackupExporter declares and never fills
' (rptBcp, rptClassifica, rptClassificaMarcatori, rptConfrontoTeam, rptStatisticheSquadre).
' Nothing reads or writes their members, so they have none.

Public NotInheritable Class BackupReportItem
End Class

Public NotInheritable Class ClassificaReportItem
End Class

Public NotInheritable Class ClassificaMarcatoriReportItem
End Class

Public NotInheritable Class ConfrontoTeamReportItem
End Class

Public NotInheritable Class StatisticheSquadreReportItem
End Class
