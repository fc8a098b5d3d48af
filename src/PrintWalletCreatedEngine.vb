' Draws a one-page printout of newly created wallet data during a PrintDocument's PrintPage event.
' The caller fills PrintNetData, PrintLocalData, CostOfTransaction and QrCode, then calls
' WritePage with page number 1 from the event handler. Page1's constructor does all the drawing,
' moving a vertical cursor down the page as each key block is measured. It then marks the document
' as finished.
Imports System.Drawing.Printing
Imports LorvoZa.AreaEngines

Public Class PrintWalletCreatedEngine
    Public ReportTitleFont As New Font("Tahoma", 16)
    Public ReportSupportFont As New Font("Tahoma", 13, FontStyle.Bold)
    Public ReportSupportFontTitle As New Font("Tahoma", 12, FontStyle.Bold)
    Public ReportSupportFontUltraMin As New Font("Courier New", 8)
    Public ReportSupportMinFont As New Font("Tahoma", 10)

    ''' <summary>
    ''' Key data from the creation result (name and the three keys). PrintLocalData supplies ID,
    ''' certificate and note. Both must be set before printing.
    ''' </summary>
    Public PrintNetData As WalletEngine.WalletNewCreate
    Public PrintLocalData As WalletEngine.Wallet
    Public CostOfTransaction As String
    Public QrCode As Bitmap

    ''' <summary>
    ''' Only page 1 is drawn. Any other number draws nothing and leaves HasMorePages unchanged.
    ''' </summary>
    Public Sub WritePage(ByVal Number As Byte, ByRef e As PrintPageEventArgs)
        Select Case Number
            Case 1
                Dim pg1 As New Page1(Me, e)
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Drawing happens in the constructor, and the instance itself is not kept. Coordinates are in
    ''' the print Graphics' current units.
    ''' </summary>
    Public Class Page1
        Public Sub New(ByRef Parent As PrintWalletCreatedEngine, ByRef e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics()

            'QR Code
            g.DrawImage(Parent.QrCode, New Rectangle(20, 20, 130, 130))

            'Date Print
            g.DrawString(TranslateResource("PrintCreateNew.PrintDate", "Print Date") & ": " & Now.ToString("dd MMM yyyy"), Parent.ReportSupportFontUltraMin, Brushes.Black, 550, 50)
            'Title
            g.DrawString("LorvoZa - Private Wallet Information", Parent.ReportTitleFont, Brushes.Chocolate, 175, 80)

            'Print Ana
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.Name", "Name") & ": " & Parent.PrintNetData.Name, Parent.ReportSupportFont, Brushes.Black, 50, 160)
            g.DrawString("ID: " & Parent.PrintLocalData.ID, Parent.ReportSupportFont, Brushes.Black, 50, 185)
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.Certificate", "Certificate") & ": " & Parent.PrintLocalData.Certificate, Parent.ReportSupportMinFont, Brushes.Black, 50, 220)

            'Print Key Access
            Dim intVal As Double
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.AccessKey", "Private KEY"), Parent.ReportSupportFontTitle, Brushes.Black, 50, 260)
            ' Text larger than 600 wide or 500 tall is replaced by a message, so an oversized key
            ' cannot overrun the page.
            Dim SizeText As SizeF = g.MeasureString(Parent.PrintNetData.AccessKey, Parent.ReportSupportMinFont)
            If SizeText.Width > 600 Or SizeText.Height > 500 Then
                g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.ErrorFileTooLong", "File from disk not writable, too long"), Parent.ReportSupportMinFont, Brushes.Black, 75, 285)
                intVal = 310
            Else
                g.DrawString(Parent.PrintNetData.AccessKey, Parent.ReportSupportMinFont, Brushes.Black, 75, 290)
                ' The cursor moves below the key just drawn. Example: a key 16 high gives 316 for
                ' the next title, then +30 gives 346 for that key's text.
                intVal = 300 + SizeText.Height
            End If

            'Print Key Dispose
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.DisposeKey", "Dispose Password"), Parent.ReportSupportFontTitle, Brushes.Black, 50, intVal)
            intVal += 30
            SizeText = g.MeasureString(Parent.PrintNetData.DisposeKey, Parent.ReportSupportMinFont)
            If SizeText.Width > 600 Or SizeText.Height > 500 Then
                g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.ErrorFileTooLong", "File from disk not writable, too long"), Parent.ReportSupportMinFont, Brushes.Black, 75, intVal)
                intVal += 35
            Else
                g.DrawString(Parent.PrintNetData.DisposeKey, Parent.ReportSupportMinFont, Brushes.Black, 75, intVal)
                intVal += SizeText.Height + 10
            End If

            'Print Key Admin
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.AdminKey", "Admin Password"), Parent.ReportSupportFontTitle, Brushes.Black, 50, intVal)
            intVal += 30
            SizeText = g.MeasureString(Parent.PrintNetData.AdminKey, Parent.ReportSupportMinFont)
            If SizeText.Width > 600 Or SizeText.Height > 500 Then
                g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.ErrorFileTooLong", "File from disk not writable, too long"), Parent.ReportSupportMinFont, Brushes.Black, 75, intVal)
                intVal += 75
            Else
                g.DrawString(Parent.PrintNetData.AdminKey, Parent.ReportSupportMinFont, Brushes.Black, 75, intVal)
                ' The extra 75 leaves room before the separator line drawn at this position.
                intVal += SizeText.Height + 75
            End If

            'Riga sotto
            Dim Pen As New Pen(Color.DarkSeaGreen, 2)
            ' The balances are fixed text showing 0 CHCS, whatever the data holds.
            Dim posa1 = New Point(75, CInt(intVal))
            Dim posa2 = New Point(300, CInt(intVal))

            g.DrawLine(Pen, posa1, posa2)
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.CurrentBalance", "Current Balance") & ": 0 CHCS", Parent.ReportSupportMinFont, Brushes.Black, 75, intVal)
            intVal += 30
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.CurrentBalanceLocked", "Current Balance Locked: ") & " 0 CHCS", Parent.ReportSupportMinFont, Brushes.Black, 75, intVal)
            ' The second line sits 17 units below the locked-balance text, under it.
            posa1 = New Point(75, CInt(intVal + 17))
            posa2 = New Point(300, CInt(intVal + 17))
            intVal += 75
            g.DrawLine(Pen, posa1, posa2)
            Pen.Dispose()

            'Costo operazione
            g.DrawString(Parent.CostOfTransaction, Parent.ReportSupportMinFont, Brushes.Black, 50, intVal)
            intVal += 45

            'Note
            g.DrawString(ModuleMain.TranslateResource("PrintCreateNew.Note", "Note"), Parent.ReportSupportFontTitle, Brushes.Black, 50, intVal)
            g.DrawString(Parent.PrintLocalData.Note, Parent.ReportSupportMinFont, Brushes.Black, 75, intVal + 45)

            ' A single page: printing ends after this call.
            e.HasMorePages = False
        End Sub

    End Class
End Class
