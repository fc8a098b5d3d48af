Imports LorvoZa.ModuleMain

''' <summary>
''' The main window reads the language when it loads after the bootstrap: IT takes the texts of the
''' LorvoZa_it resource, EN keeps the designer texts. The window is shown with the data folder
''' already known, so it asks for no folder.
''' </summary>
Public Class LanguageTests

    <Fact>
    Public Sub MainWindowAndPreferencesFollowTheLanguageSetting()
        Try
            Assert.Equal("&Esci|Modifica &preferenze|&Portafoglio|&Aiuto Preferenze|&Lingua|&Annulla", ShowMainWindow("IT"))
            Assert.Equal("&Exit|Edit &Preferences|&Wallet|&Help Preferences|&Language|&Cancel", ShowMainWindow("EN"))
        Finally
            TestSupport.UseStub()
            ' frmWorkArea_Shown clears Bootstrap; later tests expect one.
            Bootstrap = New LorvoZa.AreaBootstrap.BootstrapEngine
        End Try
    End Sub

    ''' <summary>
    ''' Shows the main window with the given language setting, opens File > Edit Preferences and
    ''' cancels it; returns the menu captions, then the dialog's.
    ''' </summary>
    Private Shared Function ShowMainWindow(language As String) As String
        TestSupport.UseStub()
        Settings.Data.UseLanguage = language
        Bootstrap = New LorvoZa.AreaBootstrap.BootstrapEngine
        Dim menus As String
        Dim dialog As frmEditSettings = Nothing
        Dim captions As String = ""
        Using dialogs As New DialogAnswerer, main As New frmWorkArea
            ' The main window itself is the first new form the answerer meets.
            dialogs.OnDialog = Sub(f)
                                   If f Is main Then Return
                                   dialog = DirectCast(f, frmEditSettings)
                                   captions = String.Join("|", dialog.Text, dialog.lblLanguage.Text, dialog.Cancel_Button.Text)
                                   dialog.Cancel_Button.PerformClick()
                               End Sub
            main.Show()
            menus = String.Join("|", main.tsmmExit.Text, main.tsmmEditPreferences.Text, main.ftsmWallet.Text, main.ftsmHelp.Text)
            main.tsmmEditPreferences.PerformClick()
            Assert.Empty(dialogs.Messages)
        End Using
        ' The program's Preferences dialog is the default instance; a disposed one is made anew.
        dialog.Dispose()
        Return menus & " " & captions
    End Function

End Class
