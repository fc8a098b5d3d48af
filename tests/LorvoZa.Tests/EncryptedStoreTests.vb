Imports LorvoZa.AreaBase

Public Class EncryptedStoreTests

    <Fact>
    Public Sub AesRoundTripsOnlyWithTheSameKey()
        ' The cipher text must not show the plain text it hides.
        Dim cipher As String = LorvoZa.ModuleAES.Encrypt("<Wallet>100 CHCS</Wallet>", "key-one")
        Assert.DoesNotContain("CHCS", cipher)
        Assert.Equal("<Wallet>100 CHCS</Wallet>", LorvoZa.ModuleAES.Decrypt(cipher, "key-one"))
        Dim wrong As String = Nothing
        ' A wrong key may throw or return other text. Either way wrong must not hold the plain
        ' text; a throw leaves it Nothing.
        Try
            wrong = LorvoZa.ModuleAES.Decrypt(cipher, "key-two")
        Catch ex As Exception
        End Try
        Assert.NotEqual("<Wallet>100 CHCS</Wallet>", wrong)
    End Sub

    <Fact>
    Public Sub SavedFileReadsBackWithItsKeyAndNotAnother()
        Dim path As String = IO.Path.GetTempFileName()
        Try
            ' Save writes Data encrypted with CryptoKEY, and a second instance with the same key
            ' rebuilds the list.
            Dim store As New BaseEncryption(Of List(Of String))
            store.FileName = path
            store.CryptoKEY = "access"
            store.Data.Add("first")
            Assert.True(store.Save())

            Dim again As New BaseEncryption(Of List(Of String))
            again.FileName = path
            again.CryptoKEY = "access"
            Assert.True(again.Read())
            Assert.Equal("first", again.Data.Single())

            ' Read with another key returns False rather than throwing.
            again.CryptoKEY = "other"
            Assert.False(again.Read())
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub MissingOrUnwritableFileIsFalse()
        Dim store As New BaseEncryption(Of List(Of String))
        ' The path lies inside a folder that does not exist, so both Read and Save return False
        ' instead of throwing.
        store.FileName = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString, "none")
        Assert.False(store.Read())
        Assert.False(store.Save())
    End Sub

End Class
