Imports LorvoZa.AreaEngines

''' <summary> The main window's jobs, run from its menus as a user runs them. </summary>
Public Class WorkAreaTests

    <Fact>
    Public Sub StartsOnlineOrOfflineAndTestsAgainOnClick()
        TestSupport.UseStub()
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            Assert.Empty(answerer.Messages)
            Assert.Equal("Online", frm.tsslStatus.Text)
            Assert.Contains(LorvoZa.ModuleMain.DataPath, frm.tsslDataPath.Text)
            Assert.True(frm.tsmmWalletCreateNew.Enabled)
            Assert.Null(LorvoZa.ModuleMain.Bootstrap)
        End Using

        TestSupport.UseStub("http://127.0.0.1:1/dns.asmx")
        Using answerer As New DialogAnswerer, frm As LorvoZa.frmWorkArea = TestSupport.OpenWorkArea()
            Application.DoEvents()
            Assert.Equal("Error connecting to the network. Try again later. Some features will be disabled", answerer.Messages.Single())
            Assert.True(LorvoZa.ModuleMain.WorkOffline)
            Assert.False(frm.tsmmWalletCreateNew.Enabled)
            LorvoZa.ModuleMain.Settings.Data.URL_Main_DNS = TestSupport.StubUrl
            frm.tsslStatus.PerformClick()
            Assert.Equal("Online", frm.tsslStatus.Text)
        End Using
    End Sub

End Class
