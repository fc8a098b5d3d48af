Namespace AreaBase
    ''' <summary>
    ''' Keeps Data in one file, written as XML and encrypted as a whole with ModuleAES under the key
    ''' "YOUR_KEY_PREFIX-" + CryptoKEY, the same string frmWorkArea.fnChangeLocalKEY re-encrypts with.
    ''' </summary>
    Public Class BaseEncryption(Of T As New)
        Public Data As T = New T
        Public CryptoKEY As String = ""
        Private m_FileName As String = ""

        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_FileName = value
            End Set
        End Property

        ''' <summary>
        ''' False, with Data unchanged, when the file is missing, the key is wrong or the content
        ''' does not parse.
        ''' </summary>
        Public Overridable Function Read() As Boolean
            Try
                If Not IO.File.Exists(FileName) Then Return False
                Dim strXml As String = ModuleAES.Decrypt(IO.File.ReadAllText(FileName), "YOUR_KEY_PREFIX-" + CryptoKEY)
                Dim serializer As New Xml.Serialization.XmlSerializer(GetType(T))
                Using reader As New IO.StringReader(strXml)
                    Data = CType(serializer.Deserialize(reader), T)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Overridable Function Save() As Boolean
            Try
                Dim serializer As New Xml.Serialization.XmlSerializer(GetType(T))
                Using writer As New IO.StringWriter
                    serializer.Serialize(writer, Data)
                    IO.File.WriteAllText(FileName, ModuleAES.Encrypt(writer.ToString, "YOUR_KEY_PREFIX-" + CryptoKEY))
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
