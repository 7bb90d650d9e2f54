Option Compare Text

Imports Microsoft.Win32

''' <summary>
''' Registration form that binds a license to this machine: it builds a product code from hardware
''' identifiers, checks an activation code typed against it, stores the result under the current
''' user's registry, and later re-checks that stored record. Option Compare Text makes every "=" and
''' "&lt;&gt;" string comparison here case-insensitive.
''' </summary>
Public Class fRegistrazione

    ''' <summary>
    ''' Name of the subkey created by saveRegKey and read by ControlloAutorizzazione, so both must
    ''' resolve the same value.
    ''' </summary>
    Private rootKey As String = StringResources.ResolveString(803237297)
    Private _statusReg As String = String.Empty
    ''' <summary>
    ''' Message that callers read after the form closes: set on a saved or verified license, cleared
    ''' to empty when the user cancels.
    ''' </summary>
    Property statusReg() As String
        Get
            Return _statusReg
        End Get
        Set(ByVal value As String)
            _statusReg = value
        End Set
    End Property

    Private _versioneDemo As Boolean = False
    ''' <summary>
    ''' Set to True when a demo activation is saved or found in the registry.
    ''' ControlloAutorizzazione returns False for a demo, so callers must check this flag
    ''' separately.
    ''' </summary>
    Property VersioneDemo() As Boolean
        Get
            Return _versioneDemo
        End Get
        Set(ByVal value As Boolean)
            _versioneDemo = value
        End Set
    End Property

#Region "Form"
    Private Sub fRegistrazione_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form as soon as it closes, so an instance can't be shown again. statusReg
        ' and VersioneDemo live in plain fields that callers read afterwards.
        Me.Dispose()
    End Sub
#End Region

#Region "Init"
    Private Sub fRegistrazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the captions, clears the status label, then shows the product code derived from
        ' the processor ID and the BIOS serial, so the user can quote it when asking for an
        ' activation code.
        Try
            'label
            FillControls()
            Me.lStato.Text = String.Empty

            ' textBox
            Me.tbCodProdotto.Text = getCodiceProdotto(getProcessorID(), getBIOSSerialNumber())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ' Logs the form name, the message and the line number of the last frame in the
            ' exception's stack trace. That number is 0 when no debug symbols are available.
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803236810) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    Private Sub FillControls()
        With SettingsAccessor.GetSettings()
            Me.bAnnulla.Text = .fRegistrazionebAnnulla
            Me.bOk.Text = .fRegistrazionebOk
            Me.lCodAttivazione.Text = .fRegistrazionelCodAttivazione
            Me.lCodProdotto.Text = .fRegistrazionelCodProdotto
            Me.lNotaBene.Text = .fRegistrazionelNotaBene
            Me.tbInfoReg.Text = .fRegistrazionetbInfoReg
        End With
    End Sub

    ''' <summary>
    ''' Runs a WMI query and returns the first result's property in upper case. It returns an empty
    ''' string when the query yields nothing or fails, and the failure is also shown and logged.
    ''' </summary>
    Private Function getProcessorID() As String
        Dim query As System.Management.SelectQuery
        Dim searcher As System.Management.ManagementObjectSearcher
        Dim data As System.Management.ManagementObject

        Try
            Dim out As String = String.Empty
            query = New System.Management.SelectQuery(StringResources.ResolveString(803236779))
            searcher = New System.Management.ManagementObjectSearcher(query)

            ' Returns on the first object found, so any further results are ignored.
            For Each data In searcher.Get()
                Return DateFormatHelper.ToSafeString(data(StringResources.ResolveString(803236751))).ToUpper
            Next
            Return out
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803236733) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same WMI pattern as getProcessorID, but it skips objects whose property is empty and returns
    ''' the first non-empty value in upper case. It is called for every key computation, so each
    ''' call runs a fresh query.
    ''' </summary>
    Private Function getBIOSSerialNumber() As String
        Dim query As System.Management.SelectQuery
        Dim searcher As System.Management.ManagementObjectSearcher
        Dim data As System.Management.ManagementObject

        Try
            Dim out As String = String.Empty
            query = New System.Management.SelectQuery(StringResources.ResolveString(803236698))
            searcher = New System.Management.ManagementObjectSearcher(query)

            For Each data In searcher.Get()
                If DateFormatHelper.ToSafeString(data(StringResources.ResolveString(803236625))).ToUpper <> String.Empty Then
                    Return data(StringResources.ResolveString(803236625)).ToString.ToUpper
                End If
            Next
            Return out
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803236810) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
            Return String.Empty
        End Try

    End Function
#End Region

#Region "Key Code"
    ''' <summary>
    ''' Example: a key code starting "ABCDEFGHIJKLMNOP" keeps those 16 characters. With a
    ''' one-character separator, inserting at 4, 9 and 14 gives four groups of four. If no key code
    ''' is produced, the text from settings is shown instead.
    ''' </summary>
    Private Function getCodiceProdotto(ByVal stringa As String, ByVal numeroseriale As String) As String
        Dim strtmp As String = getKeycode(stringa, numeroseriale)
        Dim outdefault As String = SettingsAccessor.GetSettings().fRegistrazioneCodProdNonGen
        If strtmp.Length > 0 Then
            outdefault = strtmp.Substring(0, 16)
            outdefault = outdefault.Insert(4, StringResources.ResolveString(803236088))
            outdefault = outdefault.Insert(9, StringResources.ResolveString(803236088))
            outdefault = outdefault.Insert(14, StringResources.ResolveString(803236088))
        End If
        Return outdefault.ToUpper
    End Function

    ''' <summary>
    ''' stringa is ByRef, so truncating it to 16 characters also changes the caller's variable.
    ''' Either input being blank after truncation gives an empty result, which makes the
    ''' Substring(0, 16) in callers throw.
    ''' </summary>
    Private Function getKeycode(ByRef stringa As String, ByVal numeroseriale As String) As String

        If stringa.Length > 16 Then
            stringa = stringa.Substring(0, 16)
        End If
        If stringa.Trim.Length = 0 Then
            Return String.Empty
        End If

        If numeroseriale.Length > 16 Then
            numeroseriale = numeroseriale.Substring(0, 16)
        End If
        If numeroseriale.Trim.Length = 0 Then
            Return String.Empty
        End If

        Dim Retour As FixedLengthField
        Dim DES As New CodeEngine(CodeEngine.EngineMode.Modedes, True)
        ' The serial goes in as the first field and stringa as the second, and every caller relies
        ' on this argument order.
        Retour = DES.aly(New FixedLengthField(numeroseriale), New FixedLengthField(stringa))

        Return Retour.GetString_RTF()
    End Function
#End Region

#Region "Button"
    ''' <summary>
    ''' Two paths: the demo code from resources is saved without a second part, and any other code
    ''' must match the current product code. codProd is the displayed product code with its
    ''' separators removed, so it holds 16 characters.
    ''' </summary>
    Private Sub bOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOk.Click
        Try
            Dim codAtt As String = Me.tbCodAttivazione.Text.ToUpper.Trim
            Dim codProd As String = Me.tbCodProdotto.Text.Replace(StringResources.ResolveString(803236088), String.Empty)
            If (codAtt = StringResources.ResolveString(803236080)) Then
                ' codice autorizzazione demo
                If saveRegKey(codAtt, String.Empty, codProd) Then
                    Me.VersioneDemo = True
                    Me.statusReg = SettingsAccessor.GetSettings().fRegistrazioneLicDemoReg & StringResources.ResolveString(803253032) & Me.tbCodProdotto.Text
                    Me.Close()
                End If

            Else
                ' codice autorizzazione standard
                If (codAtt.Length = 29) Then
                    If (codAtt.ElementAt(4) = StringResources.ResolveString(803236088)) And (codAtt.ElementAt(9) = StringResources.ResolveString(803236088)) And (codAtt.ElementAt(14) = StringResources.ResolveString(803236088)) And (codAtt.ElementAt(19) = StringResources.ResolveString(803236088)) And (codAtt.ElementAt(24) = StringResources.ResolveString(803236088)) Then
                        Dim splittedCode() As String = codAtt.Split("-"c)
                        ' Example: "AAAA-BBBB-CCCC-DDDD-EEEE-FFFF" gives part 1 "AAAABBBBCCCCEEEE"
                        ' (16 characters) and part 2 "DDDDFFFF" (8 characters, so getKeycode does
                        ' not truncate it).
                        Dim codattKeyParte1 As String = splittedCode(0) & splittedCode(1) & splittedCode(2) & splittedCode(4)
                        Dim codattKeyParte2 As String = splittedCode(3) & splittedCode(5)
                        ' The code is accepted only if the key computed from part 2 and this
                        ' machine's product code reproduces part 1.
                        Dim codattTestKey As String = getKeycode(codattKeyParte2, codProd)
                        codattTestKey = codattTestKey.Substring(0, 16)
                        If codattTestKey = codattKeyParte1 Then
                            ' Saved in order as stato (part 1), codUno (part 2) and codDue
                            ' (product code). ControlloAutorizzazione recomputes exactly this
                            ' relation.
                            If saveRegKey(codattKeyParte1, codattKeyParte2, codProd) Then
                                Me.statusReg = SettingsAccessor.GetSettings().fRegistrazioneLicBaseReg & StringResources.ResolveString(803253032) & Me.tbCodProdotto.Text
                                Me.Close()
                            End If
                        Else
                            ' chiave non valida
                            Me.lStato.Text = SettingsAccessor.GetSettings().fRegistrazioneChiaveAttivNonCorretta
                        End If
                    Else
                        ' chiave non valida
                        Me.lStato.Text = SettingsAccessor.GetSettings().fRegistrazioneChiaveAttivNonCorretta
                    End If
                Else
                    ' chiave non valida
                    Me.lStato.Text = SettingsAccessor.GetSettings().fRegistrazioneChiaveAttivNonCorretta
                End If
            End If
        Catch ex As Exception
            ' Any exception, including the Substring throwing when getKeycode returns empty, ends
            ' here with the save-failure message.
            MsgBox(SettingsAccessor.GetSettings().fRegistrazioneImpSalLic, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803236077) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    Private Sub bAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAnnulla.Click
        ' Asks for confirmation. statusReg is cleared only on Yes, so callers see an empty status
        ' after a cancel.
        If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
            Me.statusReg = String.Empty
            Me.Close()
        End If
    End Sub

    Private Sub tbCodAttivazione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCodAttivazione.TextChanged
        ' Whitespace alone counts as non-empty here; bOk_Click trims it away before checking.
        If Me.tbCodAttivazione.Text <> String.Empty Then
            Me.bOk.Enabled = True
        Else
            Me.bOk.Enabled = False
        End If
    End Sub
#End Region

#Region "Registry Management"
    ''' <summary>
    ''' Each value is stored as getKeycode(BIOS serial, value). For a demo, codUno is empty, so
    ''' getKeycode returns empty and an empty value is written.
    ''' </summary>
    Private Function saveRegKey(ByVal stato As String, ByVal codUno As String, ByVal codDue As String) As Boolean
        Dim oKey As RegistryKey
        Try
            ' OpenSubKey returns Nothing when the path is missing, and CreateSubKey then throws.
            ' The catch turns that into the failure message and False.
            oKey = Registry.CurrentUser.OpenSubKey(StringResources.ResolveString(803236041), True)
            oKey = oKey.CreateSubKey(rootKey)
            oKey.SetValue(StringResources.ResolveString(803236026), getKeycode(getBIOSSerialNumber, stato))
            oKey.SetValue(StringResources.ResolveString(803236010), getKeycode(getBIOSSerialNumber, codUno))
            oKey.SetValue(StringResources.ResolveString(803236005), getKeycode(getBIOSSerialNumber, codDue))
            oKey.Close()
            MsgBox(SettingsAccessor.GetSettings().fRegistrazioneLicSalvata, MsgBoxStyle.Information, SettingsAccessor.GetSettings().msgAttenzione)
            Return True
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings().fRegistrazioneImpSalLic, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803235984) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only for a full license whose stored parts are consistent and whose product
    ''' code matches the current hardware. The demo path sets VersioneDemo and statusReg but still
    ''' returns False.
    ''' </summary>
    Function ControlloAutorizzazione() As Boolean
        Try
            Dim oKey As RegistryKey
            oKey = Registry.CurrentUser.OpenSubKey(StringResources.ResolveString(803236041), True)
            ' Makes sure the subkey exists, then reopens it through a separate path. A first run
            ' therefore reads empty values instead of hitting a missing key.
            oKey = oKey.CreateSubKey(rootKey)
            oKey = Registry.CurrentUser.OpenSubKey(StringResources.ResolveString(803235954) & rootKey)
            Dim stato As String = oKey.GetValue(StringResources.ResolveString(803236026), String.Empty).ToString
            Dim codUno As String = oKey.GetValue(StringResources.ResolveString(803236010), String.Empty).ToString
            Dim codDue As String = oKey.GetValue(StringResources.ResolveString(803236005), String.Empty).ToString
            oKey.Close()

            ' No stored stato means no registration was ever saved.
            If stato = String.Empty Then
                Return False
            End If
            ' Each stored value is decoded with the current BIOS serial, so values written on
            ' other hardware should not decode to the original parts.
            stato = getDecrypt(getBIOSSerialNumber, stato)
            codUno = getDecrypt(getBIOSSerialNumber, codUno)
            codDue = getDecrypt(getBIOSSerialNumber, codDue)
            If codDue <> String.Empty And stato <> StringResources.ResolveString(803236080) And codUno <> String.Empty Then
                ' (versione completa)
                If getKeycode(codUno, codDue).Substring(0, 16) = stato Then
                    Dim codProd As String = getCodiceProdotto(getProcessorID, getBIOSSerialNumber)
                    ' il prodotto è autorizzato ad usare il programma
                    If codDue = codProd.Replace(StringResources.ResolveString(803236088), String.Empty) Then
                        Me.statusReg = SettingsAccessor.GetSettings().fRegistrazioneLicReg & StringResources.ResolveString(803235937) & codProd
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                ' A demo record has the demo code as stato, an empty codUno and a non-empty
                ' product code.
                If codDue <> String.Empty And stato = StringResources.ResolveString(803236080) And codUno = String.Empty Then
                    Me.VersioneDemo = True
                    Me.statusReg = SettingsAccessor.GetSettings().fRegistrazioneLicDemoReg & StringResources.ResolveString(803235937) & codDue
                    Return False
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            ' After showing and logging the error the function returns no explicit value, so the
            ' caller gets False.
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803235935) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try

    End Function

    ''' <summary>
    ''' The stored registry value arrives as chiave and the BIOS serial as testo. The stored value
    ''' is loaded with SetString_RTF, matching the GetString_RTF used when the value was written.
    ''' </summary>
    Private Function getDecrypt(ByRef testo As String, ByVal chiave As String) As String
        Try
            Dim Retour As FixedLengthField
            Dim DES As New CodeEngine(CodeEngine.EngineMode.Modedes, True)
            Dim chiaveE As New FixedLengthField
            chiaveE.SetString_RTF(chiave)
            Retour = DES.amd(chiaveE, New FixedLengthField(testo))
            ' A Nothing result from amd yields an empty string, which ControlloAutorizzazione
            ' treats as a missing part.
            If Retour IsNot Nothing Then
                Return Retour.GetString()
            End If

            Return String.Empty
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803235935) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
            Return String.Empty
        End Try
    End Function
#End Region

  
End Class
