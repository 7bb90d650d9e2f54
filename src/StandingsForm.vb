' Shows the standings of one championship in a grid. On load it captions the form from settings
' and rebuilds a helper table that sums each team's results for the championship. It then fills
' the grid from the query result, sorts by points in descending order and numbers the positions in
' display order. The championship id comes only from the constructor, and the form disposes itself
' once closed.
Imports System.Windows.Forms
Imports System.Runtime
Partial Public Class StandingsForm
    Dim idCampionato As Integer
    '-DICHIARAZIONI-----------------------------------------------------------
#Region "Inizializzazione"
    Public Sub New(ByVal idCampionato As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata 
        ' a InitializeComponent()
        Me.idCampionato = idCampionato
    End Sub
#End Region
#Region "Gestione Eventi"
    Private Sub Classifica_Formclosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub F_Classifica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the Try, so a failure while setting captions is not handled here.
        Call uForm()
        ' The query's LEFT JOIN keeps teams with no result in this championship, giving them a
        ' null sum.
        Try

            'CREA LA TABELLA DI APPOGGIO PER IL LOOP DEI RISULTATI PER CAMPIONATO
            DataAccess.OperazioneQuery("Permanent Table T_Punteggio as Select Squadre.Squadra, Sum(Risultato.Risultato) AS Somma FROM Squadre " & _
                   "LEFT Join Risultato ON (Risultato.Squadra1 = Squadre.Squadra)AND(Risultato.idCampionato = " & idCampionato & ") " & _
                   "GROUP BY Squadre.Squadra")


            'CARICA LA GRIGLIA
            With dgvClassifica
                Dim i As Integer = 0
                For Each dr As DataRow In DataAccess.GetQueryResult.Rows
                    .Rows.Add()
                    .Item(ColSquadra.Name, i).Value = dr("Squadra")
                    ' A null sum becomes 0 in the column's own data type, which keeps all points
                    ' values of one type for the value-based sort.
                    .Item(ColPunteggio.Name, i).Value = If(IsDBNull(dr("Somma")), Convert.ChangeType(0, dr.Table.Columns("Somma").DataType), dr("Somma"))
                    i = i + 1
                Next
                'ORDINA PER LA COLONNA PUNTI (DECRESCERE)
                .Sort(.Columns(ColPunteggio.Name), System.ComponentModel.ListSortDirection.Descending)

                'NUMERO LA COLONNA POSIZIONE
                Dim k As String = ApplicationUtilities.BuildZeroPadding(dgvClassifica.RowCount)
                ' Positions follow the sorted order, so tied scores still get distinct consecutive
                ' numbers. The format string from BuildZeroPadding depends on the row count.
                For i = 0 To dgvClassifica.RowCount - 1
                    .Item(ColPosizione.Name, i).Value = (i + 1).ToString(k)
                Next
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & "." & ex.Message & "(" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub
#End Region
#Region "METODI"
    Private Sub uForm()
        With SettingsAccessor.GetSettings
            Me.Text = .fClassifica
            ColPosizione.HeaderText = .fClassificaColPosizione
            ColSquadra.HeaderText = .fClassificaColSquadra
            ColPunteggio.HeaderText = .fClassificaColPunteggio
        End With
    End Sub
#End Region
End Class
