''' <summary>
''' Opens the Help dialogs from Form1's menu, or Form2 directly, and reads each one inside its
''' Answer reply before pressing OK, then checks that it was disposed. Link clicks go through
''' ClickLink, and the mail link's effect is read from the stub's record.
''' </summary>
Public Class HelpTests

    <Fact>
    Sub VersionDialogShowsProductVersionAndCopyrightAndClosesOnOk()
        Dim form = Open()
        Dim about As AboutBox1 = Nothing
        Dim texts As String() = Nothing

        ' The labels are read inside the reply because OK closes and disposes the dialog.
        Answer(AddressOf form.バージョン情報ToolStripMenuItem.PerformClick,
               Sub(window)
                   about = TryCast(window, AboutBox1)
                   texts = {about?.LabelProductName.Text, about?.LabelVersion.Text, about?.LabelCopyright.Text}
                   Ok(window)
               End Sub)

        ' The version is taken from the assembly at run time, so the expectation follows each
        ' build.
        Assert.Equal({"キルボード", "バージョン " & GetType(AboutBox1).Assembly.GetName().Version.ToString(), "Copyright 2022 Zalbeza Melvavik."}, texts)
        Assert.True(about.IsDisposed)
        form.Dispose()
    End Sub

    <Fact>
    Sub DonationDialogOpensWithBothPicturesAndClosesOnOk()
        Dim form = Open()
        Dim donation As Form2 = Nothing
        Dim pictures As Boolean

        Answer(AddressOf form.寄付ToolStripMenuItem.PerformClick,
               Sub(window)
                   donation = TryCast(window, Form2)
                   pictures = donation?.PictureBox1.Image IsNot Nothing AndAlso donation.PictureBox2.Image IsNot Nothing
                   Ok(window)
               End Sub)

        Assert.True(pictures)
        Assert.True(donation.IsDisposed)
        form.Dispose()
    End Sub

    <Fact>
    Sub EachAddressClickCopiesThatAddressAndSaysSo()
        Dim donation As New Form2
        donation.Show()

        For Each link In {donation.LinkLabel1, donation.LinkLabel2}
            Dim confirmed As Boolean
            ' Cleared first so that the previous link's copy cannot satisfy the check.
            Clipboard.Clear()
            Answer(Sub() ClickLink(link),
                   Sub(window)
                       ' The confirmation box is recognised by its title alone.
                       confirmed = window.Text = "キルボード"
                       Ok(window)
                   End Sub)
            Assert.True(confirmed)
            Assert.Equal(link.Text, Clipboard.GetText())
        Next
        donation.Dispose()
    End Sub

    <Fact>
    Sub TheMailAddressClickOpensTheMailClientForThatAddress()
        Dim donation As New Form2
        donation.Show()

        ClickLink(donation.LinkLabel3)

        Assert.Equal("donation@mail.example", Record("mail.log"))
        donation.Dispose()
    End Sub

End Class
