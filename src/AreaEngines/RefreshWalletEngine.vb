Namespace AreaEngines
    Public Class RefreshWalletEngine
        Public WalletData As WalletEngine
        Public ServerAccount As CHCServiceAccount.AccountSoapClient

        Public CreationDate As String
        Public LastAccess As String
        Public LastUpdate As String

        ''' <summary> Indica l'inizializzazione del ciclo </summary>
        Public Event InitializeOperation()
        ''' <summary> Permette di settare il numero totale delle operazioni </summary>
        Public Event SetNumberOfOperation(ByVal Number As Integer)
        ''' <summary> Nuova operazione preparata </summary>
        Public Event NewOperation(ByVal Value As Integer, ByVal Number As Integer, ByRef Cancel As Boolean)
        ''' <summary> Il ciclo è terminato </summary>
        Public Event CloseOperation()

        ''' <summary>
        ''' Gives the wallet both file names when missing and archives the current list once it is
        ''' full; the wallet file is saved only if something changed.
        ''' </summary>
        Private Sub sbCheckOperationFileIntoWallet()
            Dim blnUpdateWallet As Boolean = False
            'verifica esistenza registry list
            If WalletData.Data.FileName_RegistryList.Length = 0 Then
                WalletData.ArchiveOperationList.CreateFileName()
                WalletData.Data.FileName_RegistryList = WalletData.ArchiveOperationList.FileName
                blnUpdateWallet = True
            End If
            'verifica esistenza corrente operation list
            If WalletData.Data.FileName_CurrentRegistry.Length = 0 Then
                WalletData.CurrentOperationList.CreateFileName()
                WalletData.Data.FileName_CurrentRegistry = UniformatePath(WalletData.FileName, WalletData.CurrentOperationList.FileName)
                blnUpdateWallet = True
            End If

            'verifica è necessario creare un file storico
            If Not (WalletData.CurrentOperationList.Data.Count < WalletData.CurrentOperationList.PageFile) Then
                'registra il file all'interno della storicizazione
                With WalletData.ArchiveOperationList.AddNewFile()
                    .FileName = WalletData.CurrentOperationList.FileName
                    .FromDate = WalletData.CurrentOperationList.MinDate
                    .ToDate = WalletData.CurrentOperationList.MaxDate
                End With
                'salva l'archive operazione
                WalletData.ArchiveOperationList.FileName = UniformatePath(WalletData.FileName, WalletData.ArchiveOperationList.FileName)
                WalletData.ArchiveOperationList.CryptoKEY = WalletData.CryptoKEY
                WalletData.ArchiveOperationList.Save()

                'crea la registry list
                WalletData.CurrentOperationList = New OperationEngine()
                WalletData.CurrentOperationList.CreateFileName()
                WalletData.Data.FileName_CurrentRegistry = WalletData.CurrentOperationList.FileName
                blnUpdateWallet = True
            End If
            'se deve aggiornare
            If blnUpdateWallet Then WalletData.Save()

        End Sub

        ''' <summary>
        ''' Sends the wallet's current balances; the server's new balances are stored only when it
        ''' confirms consolidation. A refusal shows a message, while an exception returns False
        ''' without one.
        ''' </summary>
        Private Function fnConfirmateOperation(ByRef clsNew As OperationEngine.SingleOperation.Operation) As Boolean
            Try
                'confirma e prendi i nuovi dati 
                Dim Request As CHCServiceAccount.RequestConfirmOperation
                Request = New CHCServiceAccount.RequestConfirmOperation
                Request.AuthorizationCode = "<SERVICE_AUTHORIZATION_CODE>"
                Request.BalanceAvailable = WalletData.Data.BalanceAvailable
                Request.BalanceLocked = WalletData.Data.BalanceLocked
                Request.RequireUserAction = clsNew.RequireUserAction
                Request.OperationID = clsNew.OperationID
                Request.SecureKEY = WalletData.Data.SecureToken
                Request.WalletAddress = WalletData.Data.ID
                'richiede la conferma
                Dim Data As CHCServiceAccount.ResponseConfirmOperation
                Data = ServerAccount.ConfirmOperation(Request)

                'safety
                If Data.ConfirmConsolidation Then
                    'aggiorna i balance nel wallet Data 
                    WalletData.Data.BalanceAvailable = Data.NewBalanceAvailable
                    WalletData.Data.BalanceLocked = Data.NewBalanceLocked
                    ' The new balance is saved before the operation enters the list; the recovery
                    ' file covers the gap between the two.
                    WalletData.Save()
                    Return True
                Else
                    MessageBox.Show(TranslateResource("GenericMessage.ErrorConfirmOperation", "Error during consolidate operation"), TranslateResource("MessageBox.Error", "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

            Catch ex As Exception
                'gestisce eccezzione
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Any failure here is swallowed, so processing goes on without a recovery copy.
        ''' </summary>
        Private Sub sbSaveRecoveryFile(ByRef clsNew As OperationEngine.SingleOperation.Operation)
            Dim clsRecovery As OperationEngine.SingleOperation
            clsRecovery = New OperationEngine.SingleOperation
            Try
                clsRecovery.CreateFileName()
                clsRecovery.RemoveOldFile()
                clsRecovery.Data = clsNew
                clsRecovery.Save()
            Catch ex As Exception
                'errore, forse il file è già esistente
            End Try
        End Sub
        ''' <summary>
        ''' Errors, including a missing file, are ignored.
        ''' </summary>
        Private Sub sbDeleteRecoveryFile()
            Try
                IO.File.Delete(IO.Path.Combine(DataPath, CStr("Recovery".GetHashCode)))
            Catch ex As Exception
                'errore durante la cancellazione del file
            End Try
        End Sub
        ''' <summary>
        ''' Order matters: Before balances, recovery copy, server confirmation, possible page
        ''' rollover, After balances, list save, recovery delete, then server completion. A stop
        ''' after confirmation but before the list save is what fnRecoveryFromDamageStatus repairs.
        ''' </summary>
        Private Function fnProcessPendingOperation(ByRef clsOperation As CHCServiceAccount.PendingOperation) As Boolean
            Dim clsNew As OperationEngine.SingleOperation.Operation
            clsNew = New OperationEngine.SingleOperation.Operation
            Try
                'prepara il nuovo elemento convertendo il vecchio in singlePayment
                clsNew.Amount = clsOperation.Amount
                clsNew.ChangeCurrency = ChangeCurrency.ChangeValue
                clsNew.Date = clsOperation.Date
                clsNew.DateRegistration = Now
                clsNew.Detail = clsOperation.Detail
                clsNew.Mode = CType(clsOperation.Mode, EnumOperationMode)
                clsNew.OperationID = clsOperation.OperationID
                clsNew.RelativeNote = clsOperation.RelativeNote
                clsNew.RequireUserAction = clsOperation.RequireUserAction
                clsNew.StoreAuthenticityCode = clsOperation.StoreAuthenticityCode
                clsNew.Type = CType(clsOperation.Type, EnumOperationType)
                clsNew.VersusOther = clsOperation.VersusOther
                clsNew.BalanceAvailableBefore = WalletData.Data.BalanceAvailable
                clsNew.BalanceLockedBefore = WalletData.Data.BalanceLocked
                clsNew.ValueCurrency = ShowCurrencyValue(clsOperation.Amount, False, TriState.UseDefault, False, "")

                'salva recovery data.
                sbSaveRecoveryFile(clsNew)

                If fnConfirmateOperation(clsNew) Then

                    'PREPARAZIONE DATI 
                    'imposta il wallet data e salva il file walletData 
                    sbCheckOperationFileIntoWallet()
                    ' The After balances come from the server-confirmed values just stored in the
                    ' wallet.
                    clsNew.BalanceAvailableAfter = WalletData.Data.BalanceAvailable
                    clsNew.BalanceLockedAfter = WalletData.Data.BalanceLocked

                    'salva l'operazione
                    WalletData.CurrentOperationList.FileName = UniformatePath(WalletData.FileName, WalletData.Data.FileName_CurrentRegistry)
                    WalletData.CurrentOperationList.CryptoKEY = WalletData.CryptoKEY
                    WalletData.CurrentOperationList.Data.Add(clsNew)

                    'in un unica fase registra le operazioni e la conversione effettuata.
                    WalletData.CurrentOperationList.Save()

                    'rimuove la recoverd data
                    sbDeleteRecoveryFile()

                    'deve cancellare dal registro transazioni.
                    ServerAccount.CompleteTrascription("<SERVICE_AUTHORIZATION_CODE>", WalletData.Data.ID)
                    Return True
                Else
                    Return False

                End If
            Catch ex As Exception
                Return False
            Finally
                clsNew = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns False on any error, leaving the three date fields unchanged.
        ''' </summary>
        Public Function GetLast() As Boolean
            Try
                Dim dataResponse As CHCServiceAccount.ResponseDateLast
                dataResponse = ServerAccount.GetLastDate("<SERVICE_AUTHORIZATION_CODE>", WalletData.Data.ID)
                CreationDate = dataResponse.CreationDate
                LastAccess = dataResponse.LastAccess
                LastUpdate = dataResponse.LastUpdate
                Return True
            Catch ex As Exception
                'errore
                Return False
            End Try

        End Function


        ''' <summary>
        ''' Returns True when there is no recovery file or the server returns an empty balance; in
        ''' the latter case the operation is dropped and the recovery file stays in place. False
        ''' only when the file cannot be read or an error occurs.
        ''' </summary>
        Private Function fnRecoveryFromDamageStatus() As Boolean
            Dim clsRecovery As OperationEngine.SingleOperation
            clsRecovery = New OperationEngine.SingleOperation
            Try
                'verifica se esiste il file single operation
                If clsRecovery.FileExist() Then
                    clsRecovery.CreateFileName()
                    If clsRecovery.Read() Then
                        'richiede al server la conferma 
                        Dim dataBalance As CHCServiceAccount.BalanceResponse
                        ' The server gets the balances from before the interrupted operation so it
                        ' can tell whether that operation was applied.
                        dataBalance = ServerAccount.RecoveryLastOperation("<SERVICE_AUTHORIZATION_CODE>", WalletData.Data.ID, WalletData.Data.SecureToken, clsRecovery.Data.BalanceAvailableBefore, clsRecovery.Data.BalanceLockedBefore)
                        'se la stringa è un vettore (quindi l'operazione era presente nel file - quindi l'operazione era stata accettata)
                        If dataBalance.BalanceAvailable.Length > 0 Then 'il server riferisce un balance aggiornato e di conseguenza l'operazione era stata convalidata
                            'modifica il walletdata
                            WalletData.Data.BalanceAvailable = dataBalance.BalanceAvailable
                            WalletData.Data.BalanceLocked = dataBalance.BalanceLocked
                            WalletData.Save()

                            'se non c'è il file current lo crea
                            sbCheckOperationFileIntoWallet()

                            'completa l'operazione con i dati mancanti 
                            clsRecovery.Data.BalanceAvailableAfter = dataBalance.BalanceAvailable
                            clsRecovery.Data.BalanceLockedAfter = dataBalance.BalanceLocked

                            'aggiunge l'operazione all'elenco dell'archivio corrente fche dovrebbe essere già esistente
                            WalletData.CurrentOperationList.FileName = UniformatePath(WalletData.FileName, WalletData.Data.FileName_CurrentRegistry)
                            WalletData.CurrentOperationList.CryptoKEY = WalletData.CryptoKEY
                            WalletData.CurrentOperationList.Data.Add(clsRecovery.Data)

                            'salva in un unica fase le operazioni
                            WalletData.CurrentOperationList.Save()

                            'DELETE recovery operation file 
                            sbDeleteRecoveryFile()

                            'deve cancellare dal registro transazioni.
                            ServerAccount.CompleteTrascription("<SERVICE_AUTHORIZATION_CODE>", WalletData.Data.ID)

                            'rimmuove il file recovery
                            clsRecovery.RemoveOldFile()

                            Return True
                        Else
                            'l'operazione è stata eliminata come dato nel ledger quindi non deve essere più recuperata
                            'mantiene il ledger nello stato corrente

                            Return True

                        End If

                    Else
                        'errore durante la lettura del file
                        Return False
                    End If
                Else
                    Return True
                End If

            Catch ex As Exception
                'errore durante il recupero
                Return False
            End Try
        End Function

        ''' <summary> Riferisce l'esecuzione delle operazioni </summary>
        ''' <returns></returns>
        Public Function DownloadAndProcessingPending() As Boolean
            Dim blnCancel As Boolean
            Dim data() As CHCServiceAccount.PendingOperation
            Dim blnOperation As Boolean = False
            Dim blnThisOperation As Boolean = False
            Dim intTotalPending As Integer = 0
            Dim intCountCurrent As Integer = 0
            'inizio
            RaiseEvent InitializeOperation()
            Application.DoEvents()
            Try
                'recupera le eventuali situazioni non sistemate
                If Not fnRecoveryFromDamageStatus() Then Return False
                'scarica il file
                data = ServerAccount.GetPendingOperations(WalletData.Data.ID, "<SERVICE_AUTHORIZATION_CODE>")
                intTotalPending = data.Count

                'per ogni operazione
                For Each clsOperation As CHCServiceAccount.PendingOperation In data
                    'esecuzione blocco 
                    intCountCurrent += 1
                    'segnala il valore corrente e leggi se essere interrotto nel ciclo
                    RaiseEvent NewOperation(intCountCurrent, intTotalPending, blnCancel)
                    'safety
                    Application.DoEvents()
                    ' Cancel is set only by a NewOperation handler; DoEvents keeps the form
                    ' responsive between operations.
                    If blnCancel Then Exit For
                    'esegue l'operazione
                    blnThisOperation = fnProcessPendingOperation(clsOperation)
                    ' Stops at the first failure, leaving later operations pending.
                    If Not blnThisOperation Then
                        Exit For
                    Else
                        blnOperation = True
                    End If
                Next

                ' True when at least one operation was processed, even if a later one failed or
                ' was cancelled; with 3 pending and the 2nd failing, this is True with only the
                ' 1st applied.
                Return blnOperation
            Catch ex As Exception
                'errore
                Return False
            Finally
                ' Raised on every exit, including early returns and errors.
                RaiseEvent CloseOperation()
            End Try

        End Function

    End Class
End Namespace
