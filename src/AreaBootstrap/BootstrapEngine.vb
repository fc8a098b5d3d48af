Option Compare Text

Namespace AreaBootstrap
    Public Class BootstrapEngine
        Public SplashOn As Boolean = False

        ''' <summary>
        ''' Settings.FileName turns the folder into the settings file path inside it; SettingPath is
        ''' set only when that file reads back, so a folder without a readable file returns False.
        ''' </summary>
        Private Function fnReadSettingPreviousFrom(ByVal TryPath As String) As Boolean
            If IO.Directory.Exists(TryPath) Then
                'setta settings path
                Settings.FileName = TryPath
                'legge settings
                If Settings.Read() Then
                    SettingPath = TryPath
                    Return True
                End If
            End If
            Return False
        End Function
        ''' <summary>
        ''' Always returns True; only the language depends on the culture, and the compare currency
        ''' is EUR either way.
        ''' </summary>
        Private Function fnCreateDefaultSettings() As Boolean
            'Imposta i valori predefiniti
            Settings.Data.ForceDataPath = ""
            Settings.Data.URL_Main_DNS = ""
            Settings.Data.UseCurrency = "CHCS"
            ' String.Contains stays case-sensitive under Option Compare Text, so only a lower-case
            ' "it", as in "it-IT", selects Italian.
            If Application.CurrentCulture.Name.Contains("it") Then
                Settings.Data.UseLanguage = "IT"
                Settings.Data.CurrencyCompare = "EUR"

            Else
                Settings.Data.UseLanguage = "EN"
                Settings.Data.CurrencyCompare = "EUR"
            End If
            Return True
        End Function

        ''' <summary> Reperisce i setting correnti, tramite una cascata di tentativi </summary>
        Public Sub GetCurrentSettings()
            ' Here blnSuccess means "nothing found yet". Each successful read clears it and skips
            ' the later folders, so the first readable folder wins and defaults are used only when
            ' all three fail.
            Dim blnSuccess As Boolean = True
            'assegna crypto key
            Settings.CryptoKEY = "<SETTINGS_CRYPTO_KEY>"
            'prova a cercare il setting path nello start path
            If blnSuccess Then blnSuccess = Not (fnReadSettingPreviousFrom(Application.StartupPath))

            'prova a cercare il setting path nella user path windows locale
            If blnSuccess Then blnSuccess = Not (fnReadSettingPreviousFrom(Application.LocalUserAppDataPath))

            'prova a cercare il setting path nella user path windows
            If blnSuccess Then blnSuccess = Not (fnReadSettingPreviousFrom(Application.UserAppDataPath))

            If blnSuccess Then blnSuccess = fnCreateDefaultSettings()


        End Sub
        ''' <summary>
        ''' Only the file-name part of a temp name is used, placed in strPath; any exception from
        ''' the write test or the save rejects the folder.
        ''' </summary>
        Private Function fnTryFoundSettingsPath(ByVal strPath As String) As Boolean
            'crea file temporaneo
            Dim pathTemp As String = ""
            pathTemp = IO.Path.Combine(strPath, IO.Path.GetRandomFileName)
            Try
                'scrive il file
                Dim writer As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(pathTemp, False)
                writer.WriteLine("Test")
                writer.Close()
                'verifica se è scrivibile
                IO.File.Delete(pathTemp)

                'setta settings path
                Settings.FileName = strPath
                'scrive settings
                If Settings.Save() Then
                    SettingPath = strPath
                    Return True
                End If
            Catch ex As Exception
                'non è scrivibile nulla
            End Try
            Return False
        End Function

        ''' <summary> Imposta i percorsi di cartelle " Path " global - e i setting </summary>
        ''' <returns></returns>
        Public Function SetPathAndSettings() As Boolean
            ' As in GetCurrentSettings, blnSuccess stays True while no folder has worked; the
            ' first folder where the settings save becomes SettingPath.
            Dim blnSuccess As Boolean = (SettingPath.Length = 0)
            ' When a settings file was already read, no save is attempted here.
            If SettingPath.Length = 0 Then
                'prova a cercare il setting path nello start path
                If blnSuccess Then blnSuccess = Not (fnTryFoundSettingsPath(Application.StartupPath))
                'prova a cercare il setting path nella user path windows locale
                If blnSuccess Then blnSuccess = Not (fnTryFoundSettingsPath(Application.LocalUserAppDataPath))
                'prova a cercare il setting path nella user path windows
                If blnSuccess Then blnSuccess = Not (fnTryFoundSettingsPath(Application.UserAppDataPath))
            End If

            'setta DataPath
            If Settings.Data.ForceDataPath.Trim.Length = 0 Then
                DataPath = SettingPath
            Else
                DataPath = Settings.Data.ForceDataPath.Trim

            End If
            ' True when SettingPath was already known or one folder accepted the settings, False
            ' when all three failed.
            Return Not blnSuccess
        End Function

        ''' <summary>
        ''' Returns False when the file cannot be opened or read. LanguageToken is replaced only
        ''' after the whole file is read, so a failure keeps the previous tokens.
        ''' </summary>
        Private Function fnReadLanguageApp(ByVal strFileName As String) As Boolean
            Try
                Dim newLanguageToken As New Dictionary(Of String, String)
                'legge il file delle traduzioni
                HaveLanguage = True
                Dim sr As IO.StreamReader = New IO.StreamReader(strFileName)
                Dim singleLine As String = ""

                'carica i token nel dictionary
                Dim value As Object
                Dim key As String = ""
                Dim values As String = ""

                Do
                    singleLine = sr.ReadLine
                    If Not singleLine Is Nothing Then
                        If singleLine.Length > 0 Then
                            value = singleLine.Split("|"c)
                            'recupera la chiave
                            key = value(0)
                            'rimuove il valore del token 
                            values = singleLine.Replace(key & "|", "")
                            'aggiunge il token
                            If Not newLanguageToken.ContainsKey(key) Then
                                newLanguageToken.Add(key, values)
                            End If
                        End If
                    End If
                Loop Until singleLine Is Nothing
                sr.Close()
                LanguageToken = newLanguageToken
            Catch ex As Exception
                'errore nel caricamento
                Return False
            End Try
            Return True
        End Function

        Public Function ReadLanguageApp() As Boolean
            Dim pathFileLingua As String = ""
            ' With language IT, "C:\App\Wallet.exe" gives "C:\App\Wallet_IT.lang".
            pathFileLingua = Replace(Application.ExecutablePath, ".exe", "_" & Settings.Data.UseLanguage & ".lang", Compare:=CompareMethod.Text)
            If IO.File.Exists(pathFileLingua) Then
                'try read language
                If fnReadLanguageApp(pathFileLingua) Then
                    Return True
                End If
            End If
            'cerca file lingua interno e forza un crea file temp  
            pathFileLingua = IO.Path.GetTempFileName
            ' ToLower matches the upper-case codes stored by the defaults.
            Select Case Settings.Data.UseLanguage.ToLower
                Case "it"
                    IO.File.WriteAllText(pathFileLingua, My.Resources.LorvoZa_it)
            End Select
            'verifica dell'esistenza e prova a leggerla
            If IO.File.Exists(pathFileLingua) Then
                'try read language
                If fnReadLanguageApp(pathFileLingua) Then
                    IO.File.Delete(pathFileLingua)
                    Return True
                End If
            End If

            Return False
        End Function
        Public Function SelectDataPath() As Boolean
            Dim FBD As New FolderBrowserDialog
            Dim blnSuccess As Boolean = False
            ' Asks again until the chosen folder holds readable settings or accepts a new settings
            ' file; Cancel ends the whole application.
            Do
                FBD.RootFolder = Environment.SpecialFolder.Desktop
                FBD.SelectedPath = "C:\"
                FBD.Description = TranslateResource("GenericMessage.SelectDataPath", "Select Data Path")
                Select Case FBD.ShowDialog
                    Case DialogResult.OK
                        'legge se ha già una cartella Data
                        blnSuccess = Not (fnReadSettingPreviousFrom(FBD.SelectedPath))
                        If blnSuccess Then blnSuccess = Not (fnTryFoundSettingsPath(FBD.SelectedPath))
                    Case DialogResult.Cancel
                        End
                End Select

            Loop While blnSuccess
            Return Not blnSuccess
        End Function

        Public ReadOnly Property Complete() As Boolean
            Get
                ' True only when both the data folder and the settings folder are non-blank.
                Return (DataPath.Trim.Length > 0) And (SettingPath.Trim.Length > 0)
            End Get
        End Property
    End Class
End Namespace
