''' <summary>
''' Runs the program's entry point through reflection; the first reply checks that the Form1 shown
''' has all five 有効 buttons checked and closes it, and the second answers Yes to the question that
''' closing raises.
''' </summary>
Public Class StartTests

    <Fact>
    Sub SubMainOpensForm1WithEveryKeyEnabled()
        Layout().DeleteValue("Scancode Map", False)
        Dim shown As Form1 = Nothing
        Dim enabled As Boolean

        Answer(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}),
               Sub(window)
                   shown = TryCast(window, Form1)
                   enabled = shown IsNot Nothing AndAlso shown.RadioButton2.Checked AndAlso shown.RadioButton4.Checked AndAlso
                       shown.RadioButton6.Checked AndAlso shown.RadioButton8.Checked AndAlso shown.RadioButton10.Checked
                   window.Close()
               End Sub,
               AddressOf Yes)

        Assert.NotNull(shown)
        Assert.True(enabled)
        Assert.True(shown.IsDisposed)
    End Sub

End Class
