' Stores an encrypted list of archive entries, each naming a file and the date range it covers.
Namespace AreaEngines
    Public Class OperationArchiveEngine
        Inherits AreaBase.BaseEncryption(Of List(Of ArchiveOperation))


        Public Class ArchiveOperation
            Public FileName As String
            Public FromDate As Date
            Public ToDate As Date
        End Class

        Public Sub CreateFileName()
            ' The name is the decimal hash code of a new GUID string, so it can be negative.
            FileName = IO.Path.Combine(DataPath, CStr(System.Guid.NewGuid.ToString.GetHashCode))
        End Sub

        Public Function AddNewFile() As ArchiveOperation
            Dim newElement As ArchiveOperation
            newElement = New ArchiveOperation
            Data.Add(newElement)
            Return newElement
        End Function
    End Class
End Namespace
