Option Compare Text

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.io
Imports System.Windows.Forms

Public NotInheritable Class PdfReportWriter
    Private pdfTable As PdfPTable
    Private fontTitolo As Font
    Private fontDati As Font
    Private doc As Document
    'Variabile che utilizzo per memorizzare nome e percorso del PDF
    Private mNomePdf As String

    Public Sub New()
        fontTitolo = New Font(Font.TIMES_ROMAN, 12, 1)
        fontDati = New Font(Font.TIMES_ROMAN, 11)
    End Sub

    Public Sub CreaPdf(dgw As DataGridView, aTitolo As String, aNomeOperaz As String)
        Dim fs As FileStream = Nothing
        Try
            'PER PRIMA COSA CHIEDO IL PERCORSO IN CUI SALVARE IL FILE
            mNomePdf = chiediNomeFile()

            'Se l'utente non annulla la richiesta del percorso lo creo
            If mNomePdf <> String.Empty Then
                'CREO IL PDF
                doc = New Document(PageSize.A4.Rotate)
                fs = New FileStream(mNomePdf, FileMode.Create)
                Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)

                'Apro il PDF
                doc.Open()

                'Aggiungo un'intestazione
                doc.Add(New Phrase(SettingsAccessor.GetSettings().cCreaPdfNomeOperaz + StringResources.ResolveString(803253080) + aNomeOperaz + StringResources.ResolveString(803253079)))

                'Creo il contenuto del PDF
                scrivi(dgw, aTitolo + StringResources.ResolveString(803253079))

                'Devo chiudere il PDF per permettere a windows di poterlo "toccare"
                doc.Close()

                'Apro il PDF con il programma di default del PC dell'utente
                Process.Start(mNomePdf)
            End If
        Catch ex As Exception
            ' The last frame of the exception's trace belongs to this method, so the logged line
            ' is inside CreaPdf; it is 0 when no debug symbols are available.
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            'SCRIVO NEL FILE DI LOG
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803253070) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        Finally
            'Rilascio il file anche se la scrittura non è terminata
            If fs IsNot Nothing Then fs.Dispose()
        End Try
    End Sub

    Public Sub CreaPdf(dgw As List(Of DataGridView), tabPagine As TabControl, aNomeOperaz As String)
        Dim fs As FileStream = Nothing
        Try
            'PER PRIMA COSA CHIEDO IL PERCORSO IN CUI SALVARE IL FILE
            mNomePdf = chiediNomeFile()

            'Se l'utente non annulla la richiesta del percorso lo creo
            If mNomePdf <> String.Empty Then
                'CREO IL PDF
                doc = New Document(PageSize.A4.Rotate)
                fs = New FileStream(mNomePdf, FileMode.Create)
                Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)

                'Apro il PDF
                doc.Open()

                'Aggiungo un'intestazione
                doc.Add(New Phrase(SettingsAccessor.GetSettings().cCreaPdfNomeOperaz + StringResources.ResolveString(803253080) + aNomeOperaz + StringResources.ResolveString(803253079)))

                'Creo il contenuto del PDF
                For x = 0 To dgw.Count - 1
                    ' The grid's Name must match the key of a tab page, otherwise the lookup gives
                    ' Nothing and reading Text throws, which the handler below reports.
                    scrivi(dgw(x), SettingsAccessor.GetSettings().cCreaPdfNomeSq + StringResources.ResolveString(803253032) + tabPagine.TabPages(dgw(x).Name).Text + StringResources.ResolveString(803253079))
                Next

                'Devo chiudere il PDF per permettere a windows di poterlo "toccare"
                doc.Close()

                'Apro il PDF con il programma di default del PC dell'utente
                Process.Start(mNomePdf)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            'SCRIVO NEL FILE DI LOG
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803253024) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        Finally
            'Rilascio il file anche se la scrittura non è terminata
            If fs IsNot Nothing Then fs.Dispose()
        End Try
    End Sub

    Private Sub scrivi(dgw As DataGridView, aTitolo As String)
        ' The column count is the number of visible grid columns, because the header and
        ' each row add one cell per visible column only.
        pdfTable = New PdfPTable(dgw.Columns.GetColumnCount(DataGridViewElementStates.Visible))

        'give the table some width.
        With pdfTable
            .WidthPercentage = 100
            .DefaultCell.HorizontalAlignment = Element.ALIGN_CENTER
            .DefaultCell.VerticalAlignment = Element.ALIGN_MIDDLE

            'header cells
            For Each column As DataGridViewColumn In dgw.Columns
                ' Only visible columns get a header, matching the visibility filter used for the
                ' data cells below.
                If column.Visible = True Then
                    'aggiungo il nome della colonna
                    .AddCell(New Phrase(column.HeaderText, fontTitolo))
                End If
            Next

            'make the first row that we just entered into a header row. headerRows works like a neat kind of rowSpan attribute.
            .HeaderRows = 1

            'data cells
            For Each row As DataGridViewRow In dgw.Rows
                For Each cell As DataGridViewCell In row.Cells
                    'Se la singola cella è visibile la aggiungo
                    If cell.Visible = True Then
                        'Qui andremo ad analizzare il tipo di colonna presente, per interpretare il dato da inserire
                        If TypeOf (cell) Is DataGridViewCheckBoxCell Then
                            'Se il valore è true inserisco X altrimenti stringa vuota
                            If CBool(cell.Value) Then
                                ' A cell with no value converts to False and is left blank.
                                .AddCell(New Phrase(StringResources.ResolveString(803252475), fontDati))
                            Else
                                .AddCell(String.Empty)
                            End If
                        Else
                            'Imposto il colore di sfondo della cella se riga in errore
                            If row.DefaultCellStyle.BackColor = Color.Red Then
                                ' The background is set on the shared DefaultCell, which AddCell
                                ' copies, so it has to be set again before every data cell.
                                .DefaultCell.BackgroundColor = BaseColor.RED
                            Else
                                ' Nothing removes the fill so that a following row does not
                                ' inherit the red.
                                .DefaultCell.BackgroundColor = Nothing
                            End If
                            .AddCell(New Phrase(DateFormatHelper.ToSafeString(cell.Value), fontDati))
                        End If
                    End If
                Next
            Next
        End With

        'add it to the document
        With doc
            ' The title, then the table, then a page break, so the next grid starts on a new page.
            .Add(New Phrase(aTitolo))
            .Add(pdfTable)
            .NewPage()
        End With
    End Sub

    Private Function chiediNomeFile() As String
        Try
            'PER PRIMA COSA CHIEDO IL PERCORSO IN CUI SALVARE IL FILE
            Dim SaveFileDialog As New SaveFileDialog
            SaveFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            SaveFileDialog.Filter = StringResources.ResolveString(803252467)

            'Controllo che l'utente non abbia inserito come cartella destinazione del PDF la cartella di installazione poichè così facendo si potrebbe incorrere in problemi di ridondanza con i file .pdf già nella cartella
            If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Path.GetDirectoryName(SaveFileDialog.FileName) = Application.StartupPath Then
                MsgBox(SettingsAccessor.GetSettings().mFunzioniDestDiversa, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Return String.Empty
            End If
            Return SaveFileDialog.FileName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            'SCRIVO NEL FILE DI LOG
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252443) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            ' An empty name makes both CreaPdf overloads write nothing.
            Return String.Empty
        End Try
    End Function
End Class
