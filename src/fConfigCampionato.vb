' Collects a name, start date and notes, and on OK passes them with today's date to
' DataAccess.ckSCampionato, keeping the returned integer in IDCampionato and the date in
' DataCreazione before closing. Load first applies captions and the date format from My.Settings,
' then defaults the start date to today. Callers read the two properties after the form closes,
' and Cancel closes without setting them.
Option Compare Text


Partial Public Class fConfigCampionato


    ''' <summary>
    ''' Defaults to 0 and changes only when the save call returns, so a cancelled or failed save
    ''' leaves it as it was.
    ''' </summary>
    Private _IDCampionato As Integer
    Public Property IDCampionato() As Integer
        Get
            Return _IDCampionato
        End Get
        Set(ByVal value As Integer)
            Me._IDCampionato = value
        End Set
    End Property

    Private _DataCreazione As DateTime
    Public Property DataCreazione() As DateTime
        Get
            Return _DataCreazione
        End Get
        Set(ByVal value As DateTime)
            Me._DataCreazione = value
        End Set
    End Property


    Private Sub fConfigCampionato_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub

    Private Sub fConfigCampionato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.RimozioneStringhe()
        Me.StartDatePicker.Value = Now.Date
    End Sub

    Private Sub RimozioneStringhe()
        With My.Settings
            Me.Text = .fConfigCampionato
            Me.CancelButton.Text = .fConfigCampionatobAnnulla
            Me.StartDatePicker.CustomFormat = .fConfigCampionatoDataInizioDateTimePicker
            Me.StartDateLabel.Text = .fConfigCampionatoLabelDataInizio
            Me.NameLabel.Text = .fConfigCampionatoLabelNomeCampionato
            Me.NotesLabel.Text = .fConfigCampionatoLabelNote
        End With
    End Sub

    Private Sub bOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Try
            ' An empty name does nothing and keeps the form open, but a name of only spaces
            ' passes.
            If (Me.NameTextBox.Text <> String.Empty) Then
                Me.DataCreazione = Now.Date
                Me.IDCampionato = DataAccess.ckSCampionato(Me.NameTextBox.Text, Me.DataCreazione, Me.StartDatePicker.Value.Date, Nothing, Me.NotesTextBox.Text)
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ' Logs the line of the trace's last frame, which is this handler, and reads 0 without
            ' symbol files.
            ApplicationUtilities.AppendLog(Me.Name & " --- ERRORE: " & ex.Message & " - Linea: " & CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub bAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
End Class
