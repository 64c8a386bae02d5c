''' <summary>
''' Drives Form1 as a user would and checks what it leaves behind: which buttons Shown reports and
''' in what colour, the bytes of the Scancode Map value under Layout, whether the form was disposed,
''' and what the shutdown stub recorded. All tests share that registry value, so most delete or set
''' it before Open reads it, and Answer replies to each message box a click raises.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' The hyphenated hex that BitConverter.ToString gives for the map expected once RadioButton1
    ''' and RadioButton3 are checked.
    ''' </summary>
    Private Shared ReadOnly InsertAndCapsLock As String = "00-00-00-00-00-00-00-00-03-00-00-00-00-00-52-E0-00-00-3A-00-00-00-00-00"

    ''' <summary>
    ''' Nothing when the value is missing or not binary, which is how a deleted map shows.
    ''' </summary>
    Private Shared Function StoredMap() As String
        Dim map = TryCast(Layout().GetValue("Scancode Map"), Byte())
        Return If(map Is Nothing, Nothing, BitConverter.ToString(map))
    End Function

    <Fact>
    Sub LoadShowsEveryKeyEnabledWithoutAMapAndNoButtonForAMapItDoesNotKnow()
        Layout().DeleteValue("Scancode Map", False)
        Dim form = Open()
        Assert.Equal({"-", "Blue", "-", "Blue", "-", "Blue", "-", "Blue", "-", "Blue"}, Shown(form))
        form.Dispose()

        ' Caps Lock's entry, but with the entry count of two keys.
        Layout().SetValue("Scancode Map", New Byte() {0, 0, 0, 0, 0, 0, 0, 0, 3, 0, 0, 0, 0, 0, &H3A, 0, 0, 0, 0, 0})
        form = Open()
        ' A map Form1 does not recognise leaves all ten buttons unchecked.
        Assert.Equal(Enumerable.Repeat("-", 10), Shown(form))
        form.Dispose()
    End Sub

    <Fact>
    Sub ACheckedButtonTurnsRedOrBlueAndItsPartnerBlack()
        Layout().DeleteValue("Scancode Map", False)
        Dim form = Open()

        ' A checked 無効 button turns red and a checked 有効 one blue, while the other button of the
        ' pair goes black.
        form.RadioButton7.PerformClick()
        Assert.Equal({Color.Red, Color.Black}, {form.RadioButton7.ForeColor, form.RadioButton8.ForeColor})
        form.RadioButton8.PerformClick()
        Assert.Equal({Color.Black, Color.Blue}, {form.RadioButton7.ForeColor, form.RadioButton8.ForeColor})
        form.Dispose()
    End Sub

    <Fact>
    Sub RunFromTheMenuWritesTheMapAndNoEndsWithoutTheExitQuestion()
        Layout().DeleteValue("Scancode Map", False)
        Dim form = Open()
        form.RadioButton1.Checked = True
        form.RadioButton3.Checked = True

        ' No declines the restart question, yet the map is still written and the form disposed.
        Answer(AddressOf form.実行ToolStripMenuItem.PerformClick, AddressOf No)

        Assert.Equal(InsertAndCapsLock, StoredMap())
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Sub EveryKeySetRoundTripsThroughRunAndANewLoad()
        ' From all five keys down to none, so that the empty set has to delete a stored map.
        For keys = 31 To 0 Step -1
            Dim form = Open()
            Dim expected(9) As String
            For key = 0 To 4
                ' Bit key of keys set means that key is disabled: for keys = 5, keys 0 and 2 check
                ' RadioButton1 and RadioButton5, and the rest check their 有効 buttons.
                Dim disabled = (keys >> key And 1) = 1
                Radios(form)(2 * key + If(disabled, 0, 1)).Checked = True
                expected(2 * key) = If(disabled, "Red", "-")
                expected(2 * key + 1) = If(disabled, "-", "Blue")
            Next
            Answer(AddressOf form.実行.PerformClick, AddressOf No)

            ' The run disposed the form, so a fresh Open reads the map back from the registry.
            form = Open()
            Assert.Equal(expected, Shown(form))
            form.Dispose()
        Next
        Assert.Null(StoredMap())
    End Sub

    <Fact>
    Sub YesToTheRestartRunsShutdownAndKeepsTheWindow()
        Dim form = Open()

        Answer(AddressOf form.実行.PerformClick, AddressOf Yes)

        ' Record polls for up to about five seconds for the stub's log of its arguments.
        Assert.Equal("/r /f /t 0", Record("shutdown.log"))
        Assert.False(form.IsDisposed)
        form.Dispose()
    End Sub

    <Fact>
    Sub ExitAsksFirstAndLeavesTheRegistryAsItWas()
        Layout().SetValue("Scancode Map", New Byte() {0, 0, 0, 0, 0, 0, 0, 0, 3, 0, 0, 0, 0, 0, &H52, &HE0, 0, 0, &H3A, 0, 0, 0, 0, 0})
        Dim form = Open()
        form.RadioButton2.Checked = True

        Answer(AddressOf form.終了.PerformClick, AddressOf No)
        Assert.True(form.Visible)
        Answer(AddressOf form.終了ToolStripMenuItem.PerformClick, AddressOf Yes)

        Assert.True(form.IsDisposed)
        Assert.Equal(InsertAndCapsLock, StoredMap())
    End Sub

    <Fact>
    Sub TheCloseBoxAsksFirst()
        Dim form = Open()

        ' Closing the window asks the same question as 終了, and No keeps it open.
        Answer(AddressOf form.Close, AddressOf No)
        Assert.True(form.Visible)
        Answer(AddressOf form.Close, AddressOf Yes)

        Assert.True(form.IsDisposed)
    End Sub

End Class
