Namespace AreaEngines
    ''' <summary>
    ''' A wallet kept on disk, encrypted with its private access key, with its two operation lists:
    ''' the current one and the archive of the full ones. Their file names are kept in the wallet and
    ''' taken beside the wallet file; they are read and saved with the wallet, under the same key.
    ''' </summary>
    Public Class WalletEngine
        Inherits AreaBase.BaseEncryption(Of WalletEngine.Wallet)

        Public ArchiveOperationList As New OperationArchiveEngine
        Public CurrentOperationList As New OperationEngine

        Public Class Wallet
            Public ID As String = ""
            Public Name As String = ""
            Public Note As String = ""
            Public Certificate As String = ""
            Public Authenticity As String = ""
            Public BalanceAvailable As String = ""
            Public BalanceLocked As String = ""
            Public CurrencyFavorite As String = ""
            Public CurrencyContro As String = ""
            Public ServerDedicated As String = ""
            Public SecureToken As String = ""
            Public FileName_Addresses As String = ""
            Public FileName_PendingOperation As String = ""
            Public FileName_RegistryList As String = ""
            Public FileName_CurrentRegistry As String = ""
        End Class

        ''' <summary> What the create-wallet wizard collects. </summary>
        Public Class WalletNewCreate
            Public Name As String = ""
            Public Note As String = ""
            Public AccessKey As String = ""
            Public DisposeKey As String = ""
            Public AdminKey As String = ""
            Public QuestionRecovery As String = ""
            Public AnswerRecovery As String = ""
            Public RechargeCode As String = ""
            Public UnlockCode As String = ""
        End Class

        Public Overrides Function Read() As Boolean
            If Not MyBase.Read() Then Return False
            If Data.FileName_RegistryList.Length > 0 Then
                ArchiveOperationList.FileName = UniformatePath(FileName, Data.FileName_RegistryList)
                ArchiveOperationList.CryptoKEY = CryptoKEY
                ArchiveOperationList.Read()
            End If
            If Data.FileName_CurrentRegistry.Length > 0 Then
                CurrentOperationList.FileName = UniformatePath(FileName, Data.FileName_CurrentRegistry)
                CurrentOperationList.CryptoKEY = CryptoKEY
                CurrentOperationList.Read()
            End If
            Return True
        End Function

        Public Overrides Function Save() As Boolean
            If Not MyBase.Save() Then Return False
            If Data.FileName_RegistryList.Length > 0 Then
                ArchiveOperationList.FileName = UniformatePath(FileName, Data.FileName_RegistryList)
                ArchiveOperationList.CryptoKEY = CryptoKEY
                If Not ArchiveOperationList.Save() Then Return False
            End If
            If Data.FileName_CurrentRegistry.Length > 0 Then
                CurrentOperationList.FileName = UniformatePath(FileName, Data.FileName_CurrentRegistry)
                CurrentOperationList.CryptoKEY = CryptoKEY
                If Not CurrentOperationList.Save() Then Return False
            End If
            Return True
        End Function
    End Class
End Namespace
