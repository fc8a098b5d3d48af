Namespace AreaEngines
    ''' <summary> Same members and values as CHCServiceAccount.EnumOperationType. </summary>
    Public Enum EnumOperationType
        TransferSent = 0
        TransferReceived = 1
        ClusterCoinAcquired = 2
    End Enum

    ''' <summary> Same members and values as CHCServiceAccount.EnumOperationMode. </summary>
    Public Enum EnumOperationMode
        Debit = 0
        Credit = 1
    End Enum

    ''' <summary>
    ''' One page of a wallet's operations; RefreshWalletEngine archives it once it holds PageFile
    ''' operations.
    ''' </summary>
    Public Class OperationEngine
        Inherits AreaBase.BaseEncryption(Of List(Of OperationEngine.SingleOperation.Operation))

        Public Const PageFile As Integer = 50

        ''' <summary>
        ''' The name is a new GUID's 32-bit hash code as decimal text, as OperationArchiveEngine's.
        ''' </summary>
        Public Sub CreateFileName()
            FileName = IO.Path.Combine(DataPath, CStr(System.Guid.NewGuid.ToString.GetHashCode))
        End Sub

        Public ReadOnly Property MinDate() As Date
            Get
                Return Data.Min(Function(o) o.Date)
            End Get
        End Property

        Public ReadOnly Property MaxDate() As Date
            Get
                Return Data.Max(Function(o) o.Date)
            End Get
        End Property

        ''' <summary>
        ''' The recovery copy of the operation being processed, in one fixed file of the data folder.
        ''' </summary>
        Public Class SingleOperation
            Inherits AreaBase.BaseEncryption(Of Operation)

            Public Sub CreateFileName()
                FileName = IO.Path.Combine(DataPath, CStr("Recovery".GetHashCode))
            End Sub

            Public Function FileExist() As Boolean
                Return IO.File.Exists(IO.Path.Combine(DataPath, CStr("Recovery".GetHashCode)))
            End Function

            Public Sub RemoveOldFile()
                If IO.File.Exists(FileName) Then IO.File.Delete(FileName)
            End Sub

            Public Class Operation
                Public Amount As String = ""
                Public ChangeCurrency As String = ""
                Public [Date] As Date
                Public DateRegistration As Date
                Public Detail As String = ""
                Public Mode As EnumOperationMode
                Public OperationID As String = ""
                Public RelativeNote As String = ""
                Public RequireUserAction As Boolean
                Public StoreAuthenticityCode As String = ""
                Public Type As EnumOperationType
                Public VersusOther As String = ""
                Public BalanceAvailableBefore As String = ""
                Public BalanceLockedBefore As String = ""
                Public BalanceAvailableAfter As String = ""
                Public BalanceLockedAfter As String = ""
                Public ValueCurrency As String = ""
            End Class
        End Class
    End Class
End Namespace
