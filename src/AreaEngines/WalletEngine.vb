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

        ''' <summary> The lists are read when their names are set; one that does not read keeps what it held. </summary>
        Public Overrides Function Read() As Boolean
            If Not MyBase.Read() Then Return False
            fnListFile(ArchiveOperationList, Data.FileName_RegistryList, False)
            fnListFile(CurrentOperationList, Data.FileName_CurrentRegistry, False)
            Return True
        End Function

        Public Overrides Function Save() As Boolean
            Return MyBase.Save() AndAlso fnListFile(ArchiveOperationList, Data.FileName_RegistryList, True) AndAlso fnListFile(CurrentOperationList, Data.FileName_CurrentRegistry, True)
        End Function

        ''' <summary>
        ''' Reads or saves one operation list at its name beside the wallet file, under the wallet's key;
        ''' a list with no name yet has no file and counts as done.
        ''' </summary>
        Private Function fnListFile(Of T As New)(ByVal List As AreaBase.BaseEncryption(Of T), ByVal strName As String, ByVal blnSave As Boolean) As Boolean
            If strName.Length = 0 Then Return True
            List.FileName = UniformatePath(FileName, strName)
            List.CryptoKEY = CryptoKEY
            Return If(blnSave, List.Save(), List.Read())
        End Function
    End Class
End Namespace
