' Stores the application settings through an encrypted base class, writing the file inside a
' folder the caller supplies.
Option Compare Text

Namespace AreaEngines
    Public Class SettingsEngine
        Inherits AreaBase.BaseEncryption(Of Setting)

        Public Overloads Property FileName() As String
            Get
                Return MyBase.FileName
            End Get
            Set(ByVal value As String)
                ' The setter takes a folder, not a file: the stored name is that folder joined
                ' with the hash code text of a fixed string.
                MyBase.FileName = IO.Path.Combine(value, "Settings.XML".GetHashCode.ToString.Trim)
            End Set
        End Property

        Public Class Setting
            Public ForceDataPath As String = ""
            Public URL_Main_DNS As String = ""
            Public UseLanguage As String = ""
            Public UseCurrency As String = ""
            Public CurrencyCompare As String = ""
            Public DontShowCreateWalletInformation As Boolean
            Public ProtocolRelease = "BPX-1"

            Public ReadOnly Property ControCurrency() As String
                Get
                    ' Option Compare Text makes this match case-insensitive; otherwise the value
                    ' comes from the global settings instance, not from this object.
                    If CurrencyCompare = "CHCS" Then
                        Return UseCurrency
                    Else
                        Return ModuleMain.Settings.Data.CurrencyCompare
                    End If
                End Get
            End Property
        End Class
    End Class


End Namespace
