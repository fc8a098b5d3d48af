Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Set to CurrentDomain in the constructor, so AssemblyResolve is hooked before any form
        ''' loads.
        ''' </summary>
        Private WithEvents Domain As AppDomain

        Private Function DomainCheck(sender As Object, e As ResolveEventArgs) As System.Reflection.Assembly Handles Domain.AssemblyResolve
            If e.Name.Contains("zxing.presentation") Then
                Return System.Reflection.Assembly.Load(My.Resources.zxing_presentation)
            ElseIf e.Name.Contains("zxing") Then
                Return System.Reflection.Assembly.Load(My.Resources.zxing)
            Else
                Return Nothing
            End If
        End Function

        Protected Overrides Function OnInitialize(commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            ' 6500 ms, set before the base call, keeps the splash up at least 6.5 seconds.
            Me.MinimumSplashScreenDisplayTime = 6500
            ' Under Mono a service call made on the UI thread waits on the WinForms synchronization
            ' context and can hang until its timeout, so no form installs one.
            System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

    End Class

End Namespace
