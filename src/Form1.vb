' Lets the user decide, for five keys, whether each one is disabled, and saves that choice as the
' binary "Scancode Map" value under the 64-bit HKLM Keyboard Layout key. The keys are Insert,
' CapsLock, NumLock, F1 and F11. On load, the form reads the current value, matches its hex text
' against a fixed list of known layouts and checks the matching radio buttons. When 実行 is pressed,
' it turns the checked buttons into a decimal code, writes the byte array for that code or deletes
' the value, then offers an immediate restart. The read table in Form1_Load and the write table in
' 実行_Click must match byte for byte, or a saved layout will not be recognised the next time the
' form opens.
Imports System.ComponentModel

''' <summary>
''' The radio buttons work in pairs, one pair per key: 1/2 Insert, 3/4 CapsLock, 5/6 NumLock, 7/8
''' F1, 9/10 F11. In each pair the odd button means disabled and the even button means enabled.
''' Form1_Load checks one button of each pair for every layout it recognises. 実行_Click reads only
''' the odd buttons, so an even button matters only as the way to clear its odd partner.
''' </summary>
Public Class Form1


    ''' <summary>
    ''' Runs for any close that raises Closing, such as the title-bar button. The question asks
    ''' whether to quit without changing settings. No keeps the window open, and Yes lets it close
    ''' without writing anything.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        If MessageBox.Show("設定を変更せずに終了しますか？", "キルボード", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            ' Cancelling leaves the form and its current radio selection intact. Nothing has been
            ' written at this point, because registry writes happen only in 実行_Click.
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Shared by the 終了 button and the 終了 menu item. It asks the same question as Form1_Closing but
    ''' decides itself: on No it returns early and leaves the form as it was.
    ''' </summary>
    Private Sub 終了_Click(sender As Object, e As EventArgs) Handles 終了.Click, 終了ToolStripMenuItem.Click

        ' The text and buttons are identical to the prompt in Form1_Closing, so the user sees one
        ' consistent question however they try to leave.
        If MessageBox.Show("設定を変更せずに終了しますか？", "キルボード", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The form is disposed first and the application's message loops are ended next. No
        ' registry value is touched on this path, which matches the prompt's wording.
        Me.Dispose()
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Opens the about box modally with this form as owner, so the main window is blocked until the
    ''' box is closed.
    ''' </summary>
    Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem.Click

        ' A new instance is built on each click, so the box never carries state over from an
        ' earlier showing.
        Dim AboutBox1 As AboutBox1 = New AboutBox1

        AboutBox1.ShowDialog(Me)
        ' A form shown with ShowDialog is only hidden when it closes, not disposed, so its
        ' resources are released here once ShowDialog returns.
        AboutBox1.Dispose()

    End Sub

    ''' <summary>
    ''' Opens Form2 from the 寄付 menu item with the same create, ShowDialog, Dispose sequence as the
    ''' about box, owned by this form so focus returns here afterwards.
    ''' </summary>
    Private Sub 寄付ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 寄付ToolStripMenuItem.Click

        Dim Form2 As Form2 = New Form2

        Form2.ShowDialog(Me)
        Form2.Dispose()

    End Sub

    ''' <summary>
    ''' Reads the stored Scancode Map and checks one button per key to mirror it, then colours the
    ''' checked buttons. The stored value becomes active only after a restart, as the message in
    ''' 実行_Click says. If the machine has not restarted since the last 実行, the layout shown here can
    ''' differ from the one currently in effect.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '64ビット版で実行しないとキーが無効化されない場合があるため
        '64ビット版レジストリキーを開く
        Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
        ' Opened read-only by passing False, because this method only reads. 実行_Click reaches the
        ' same path through CreateSubKey when it needs write access.
        Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.OpenSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout", False)

        'Scancode Mapキーを開く
        Dim scancodemap As Byte() = CType(regKey.GetValue("Scancode Map"), Byte())
        ' The key is closed right after the single read. Everything below works only on the
        ' returned byte array.
        regKey.Close()

        ' GetValue returns Nothing when the value is absent. 実行_Click leaves exactly that state
        ' when every key is enabled (res = 0 deletes the value), so the Else branch shows all keys
        ' as enabled.
        If scancodemap IsNot Nothing Then '切り替え後の内容
            ' BitConverter.ToString renders the array as uppercase two-digit hex pairs joined by
            ' hyphens, so each Case must reproduce exactly the bytes 実行_Click writes, in the same
            ' order. A map that lists the same keys in a different order, or that came from
            ' another tool, matches no Case. Load then checks no buttons and leaves them as they
            ' were before it ran.
            Select Case BitConverter.ToString(scancodemap)
                ' Each Case checks five buttons, one per pair: the odd button of every key the
                ' layout disables and the even button of every other key. Here only CapsLock is
                ' disabled, so RadioButton3 is checked together with 2, 6, 8 and 10.
                Case "00-00-00-00-00-00-00-00-02-00-00-00-00-00-3A-00-00-00-00-00"  'CapsLockキーの無効化のみ実施
                    RadioButton3.Checked = True
                    RadioButton2.Checked = True
                    RadioButton6.Checked = True
                    RadioButton8.Checked = True
                    RadioButton10.Checked = True
                ' Two-key layouts are 24 bytes, four more than the 20-byte one-key layouts, and
                ' their ninth byte is 03 instead of 02. Each further key adds four bytes and
                ' raises that ninth byte by one.
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-52-E0-00-00-3A-00-00-00-00-00"  'InsertキーとCapsLockキーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton6.Checked = True
                    RadioButton8.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-45-00-00-00-3A-00-00-00-00-00"  'NumLockキーとCapsLockキーの無効化
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton2.Checked = True
                    RadioButton8.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-3B-00-00-00-3A-00-00-00-00-00"  'F1キーとCapsLockキーの無効化
                    RadioButton3.Checked = True
                    RadioButton7.Checked = True
                    RadioButton2.Checked = True
                    RadioButton6.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-57-00-00-00-3A-00-00-00-00-00"  'F11キーとCapsLockキーの無効化
                    RadioButton3.Checked = True
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                    RadioButton6.Checked = True
                    RadioButton8.Checked = True
                ' Three-key layouts begin here. This string must be identical to the array
                ' 実行_Click writes for res = 111 (Insert 1 + CapsLock 10 + NumLock 100), including
                ' the order of the blocks after the ninth byte.
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-52-E0-00-00-3A-00-00-00-45-00-00-00-00-00"  'InsertキーとCapsLockキーとNumLockキーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton8.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-52-E0-00-00-3A-00-00-00-3B-00-00-00-00-00"  'InsertキーとCapsLockキーとF1キーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton7.Checked = True
                    RadioButton6.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-52-E0-00-00-3A-00-00-00-57-00-00-00-00-00"  'InsertキーとCapsLockキーとF11キーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton9.Checked = True
                    RadioButton6.Checked = True
                    RadioButton8.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-45-00-00-00-3B-00-00-00-3A-00-00-00-00-00"  'NumLockキーとF1キーとCapsLockキーの無効化
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton2.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-45-00-00-00-57-00-00-00-3A-00-00-00-00-00"  'NumLockキーとF11キーとCapsLockキーの無効化
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                    RadioButton8.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-3B-00-00-00-57-00-00-00-3A-00-00-00-00-00"  'F1キーとF11キーとCapsLockキーの無効化
                    RadioButton3.Checked = True
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                    RadioButton6.Checked = True
                ' Four-key layouts are 32 bytes with 05 as the ninth byte. Every four-key layout
                ' that includes CapsLock leaves exactly one even button checked.
                Case "00-00-00-00-00-00-00-00-05-00-00-00-00-00-52-E0-00-00-45-00-00-00-3B-00-00-00-3A-00-00-00-00-00"  'InsertキーとNumLockキーとF1キーとCapsLockキーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-05-00-00-00-00-00-52-E0-00-00-45-00-00-00-57-00-00-00-3A-00-00-00-00-00"  'InsertキーとNumLockキーとF11キーとCapsLockキーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton9.Checked = True
                    RadioButton8.Checked = True
                Case "00-00-00-00-00-00-00-00-05-00-00-00-00-00-45-00-00-00-3B-00-00-00-57-00-00-00-3A-00-00-00-00-00"  'NumLockキーとF1キーとF11キーとCapsLockキーの無効化
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                Case "00-00-00-00-00-00-00-00-05-00-00-00-00-00-52-E0-00-00-3B-00-00-00-57-00-00-00-3A-00-00-00-00-00"  'InsertキーとF1キーとF11キーとCapsLockキーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                    RadioButton6.Checked = True
                ' All five keys are disabled. This is the one layout where every odd button is
                ' checked and no even button is, and it corresponds to res = 11111 in 実行_Click.
                Case "00-00-00-00-00-00-00-00-06-00-00-00-00-00-52-E0-00-00-45-00-00-00-3B-00-00-00-57-00-00-00-3A-00-00-00-00-00"  '全てのキーの無効化
                    RadioButton1.Checked = True
                    RadioButton3.Checked = True
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                ' From here on CapsLock stays enabled, so each of the following Cases checks
                ' RadioButton4 instead of RadioButton3.
                Case "00-00-00-00-00-00-00-00-02-00-00-00-00-00-52-E0-00-00-00-00"  'Insertキーの無効化のみ実施
                    RadioButton1.Checked = True
                    RadioButton4.Checked = True
                    RadioButton6.Checked = True
                    RadioButton8.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-52-E0-00-00-45-00-00-00-00-00"  'Insertキーの無効化とNumLockキーの無効化
                    RadioButton1.Checked = True
                    RadioButton5.Checked = True
                    RadioButton4.Checked = True
                    RadioButton8.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-52-E0-00-00-3B-00-00-00-00-00"  'Insertキーの無効化とF1キーの無効化
                    RadioButton1.Checked = True
                    RadioButton7.Checked = True
                    RadioButton4.Checked = True
                    RadioButton6.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-52-E0-00-00-57-00-00-00-00-00"  'Insertキーの無効化とF11キーの無効化
                    RadioButton1.Checked = True
                    RadioButton9.Checked = True
                    RadioButton4.Checked = True
                    RadioButton6.Checked = True
                    RadioButton8.Checked = True
                ' Three keys with CapsLock left active: the bytes match the res = 1101 branch of
                ' 実行_Click (Insert 1 + NumLock 100 + F1 1000).
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-52-E0-00-00-45-00-00-00-3B-00-00-00-00-00"  'Insertキーの無効化とNumLockキーの無効化とF1キーの無効化
                    RadioButton1.Checked = True
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton4.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-52-E0-00-00-45-00-00-00-57-00-00-00-00-00"  'Insertキーの無効化とNumLockキーの無効化とF11キーの無効化
                    RadioButton1.Checked = True
                    RadioButton5.Checked = True
                    RadioButton9.Checked = True
                    RadioButton4.Checked = True
                    RadioButton8.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-52-E0-00-00-3B-00-00-00-57-00-00-00-00-00"  'Insertキーの無効化とF1キーの無効化とF11キーの無効化
                    RadioButton1.Checked = True
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                    RadioButton4.Checked = True
                    RadioButton6.Checked = True
                Case "00-00-00-00-00-00-00-00-05-00-00-00-00-00-52-E0-00-00-45-00-00-00-3B-00-00-00-57-00-00-00-00-00"  'Insertキーの無効化とNumLockキーの無効化とF1キーの無効化とF11キーの無効化
                    RadioButton1.Checked = True
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                    RadioButton4.Checked = True
                ' Layouts with neither Insert nor CapsLock disabled: RadioButton2 and RadioButton4
                ' are both checked in every Case from here to the end.
                Case "00-00-00-00-00-00-00-00-02-00-00-00-00-00-45-00-00-00-00-00"  'NumLockキーの無効化のみ実施
                    RadioButton5.Checked = True
                    RadioButton2.Checked = True
                    RadioButton4.Checked = True
                    RadioButton8.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-3B-00-00-00-45-00-00-00-00-00"  'NumLockキーの無効化とF1キーの無効化
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton2.Checked = True
                    RadioButton4.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-57-00-00-00-45-00-00-00-00-00"  'NumLockキーの無効化とF11キーの無効化
                    RadioButton5.Checked = True
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                    RadioButton4.Checked = True
                    RadioButton8.Checked = True
                Case "00-00-00-00-00-00-00-00-04-00-00-00-00-00-45-00-00-00-3B-00-00-00-57-00-00-00-00-00"  'NumLockキーの無効化とF1キーの無効化とF11キーの無効化
                    RadioButton5.Checked = True
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                    RadioButton4.Checked = True
                Case "00-00-00-00-00-00-00-00-02-00-00-00-00-00-3B-00-00-00-00-00"  'F1キーの無効化のみ実施
                    RadioButton7.Checked = True
                    RadioButton2.Checked = True
                    RadioButton4.Checked = True
                    RadioButton6.Checked = True
                    RadioButton10.Checked = True
                Case "00-00-00-00-00-00-00-00-03-00-00-00-00-00-3B-00-00-00-57-00-00-00-00-00"  'F1キーの無効化とF11キーの無効化
                    RadioButton7.Checked = True
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                    RadioButton4.Checked = True
                    RadioButton6.Checked = True
                ' The last recognised layout. The 31 Cases plus the Else branch cover all 32
                ' on/off combinations of the five keys, the same set of res values that 実行_Click
                ' handles.
                Case "00-00-00-00-00-00-00-00-02-00-00-00-00-00-57-00-00-00-00-00"  'F11キーの無効化のみ実施
                    RadioButton9.Checked = True
                    RadioButton2.Checked = True
                    RadioButton4.Checked = True
                    RadioButton6.Checked = True
                    RadioButton8.Checked = True
            End Select

        Else '初期状態（スキャンコードマップが[無効]）
            ' No stored map means no key is disabled, so only the even, enabled buttons are
            ' checked.
            RadioButton2.Checked = True
            RadioButton4.Checked = True
            RadioButton6.Checked = True
            RadioButton8.Checked = True
            RadioButton10.Checked = True
        End If

        '無効ラジオボタンは赤色,有効ラジオボタンは青色
        If RadioButton1.Checked = True Then RadioButton1.ForeColor = Color.Red
        ' This pass repeats what the CheckedChanged handlers do. If a button was already checked
        ' before Load set it, setting Checked to True again raises no CheckedChanged, and without
        ' this pass that button would keep its default colour.
        If RadioButton2.Checked = True Then RadioButton2.ForeColor = Color.Blue
        If RadioButton3.Checked = True Then RadioButton3.ForeColor = Color.Red
        If RadioButton4.Checked = True Then RadioButton4.ForeColor = Color.Blue
        If RadioButton5.Checked = True Then RadioButton5.ForeColor = Color.Red
        If RadioButton6.Checked = True Then RadioButton6.ForeColor = Color.Blue
        If RadioButton7.Checked = True Then RadioButton7.ForeColor = Color.Red
        If RadioButton8.Checked = True Then RadioButton8.ForeColor = Color.Blue
        If RadioButton9.Checked = True Then RadioButton9.ForeColor = Color.Red
        ' After this pass the checked button in each pair shows red (disabled) or blue (enabled).
        ' Later clicks are recoloured by the handlers at the end of the class.
        If RadioButton10.Checked = True Then RadioButton10.ForeColor = Color.Blue

    End Sub

    ''' <summary>
    ''' Shared by the 実行 button and its menu item. It folds the five disable buttons into res, then
    ''' writes or deletes Scancode Map, then asks whether to restart. It reads only the odd buttons,
    ''' so the colours and even buttons play no part in the result.
    ''' </summary>
    Private Sub 実行_Click(sender As Object, e As EventArgs) Handles 実行.Click, 実行ToolStripMenuItem.Click

        ' res is a decimal bit field in which each key owns one digit. Every combination of
        ' checked disable buttons gives a distinct number made only of 0s and 1s, from 0 up to
        ' 11111.
        Dim res As Integer = 0

        ' Digit weights are Insert 1, CapsLock 10, NumLock 100, F1 1000 and F11 10000. Example:
        ' disabling Insert, NumLock and F11 gives 1 + 100 + 10000 = 10101, which the branch marked
        ' 22 below handles.
        If RadioButton1.Checked = True Then res = res + 1
        If RadioButton3.Checked = True Then res = res + 10
        If RadioButton5.Checked = True Then res = res + 100
        If RadioButton7.Checked = True Then res = res + 1000
        If RadioButton9.Checked = True Then res = res + 10000

        ' When all keys are enabled, the value is removed rather than written as an empty map.
        ' Form1_Load then reads Nothing and shows every key as enabled.
        If res = 0 Then  '初期設定（無効キー：無し）
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            ' CreateSubKey opens the key with write access and creates it if it does not yet
            ' exist. The 64-bit view is chosen for the same reason given in Form1_Load.
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーを削除
            regKey.DeleteValue("Scancode Map", False)
            ' The False passed to DeleteValue above stops an exception when the value is already
            ' absent, so pressing 実行 again with nothing disabled does not throw.
            regKey.Close()

        End If

        ' This If is separate from the res = 0 test above, but the tested values never overlap, so
        ' at most one branch runs. Every branch repeats the same steps: open the 64-bit HKLM view,
        ' open the key for writing, build the array for this exact combination, store it and close
        ' the key.
        If res = 10 Then  '1:CapsLockキーを無効にする場合
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H2, &H0, &H0, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            ' SetValue infers the binary registry type from the Byte() argument, so no
            ' RegistryValueKind is passed. The key is closed inside each branch because each
            ' branch opens its own handle.
            regKey.Close()

        ElseIf res = 11 Then  '2:Insertキーと、CapisLockキーを無効にする場合
            ' res = 11 is Insert (1) + CapsLock (10). The array is 24 bytes, four longer than the
            ' CapsLock-only array, and its ninth byte is 03, one more than the number of disabled
            ' keys.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 110 Then  '3:NumLockキーと、CapisLockキーを無効にする場合
            ' res = 110 is NumLock (100) + CapsLock (10). These bytes must stay identical to the
            ' matching Case string in Form1_Load, block order included, or the layout will show as
            ' unrecognised on the next start.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1010 Then  '4:F1キーと、CapisLockキーを無効にする場合
            ' res = 1010 is F1 (1000) + CapsLock (10). Same 24-byte shape as the other two-key
            ' arrays.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10010 Then  '5:F11キーと、CapisLockキーを無効にする場合
            ' res = 10010 is F11 (10000) + CapsLock (10), the last of the two-key layouts that
            ' include CapsLock.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 111 Then  '6:Insertキーと、NumLockキーと、CapisLockキーを無効にする場合
            ' res = 111 is Insert + CapsLock + NumLock. With three keys the array grows to 28
            ' bytes and the ninth byte becomes 04.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1011 Then  '7:Insertキーと、F1キーと、CapisLockキーを無効にする場合
            ' res = 1011 is Insert (1) + CapsLock (10) + F1 (1000). The bytes match the Case in
            ' Form1_Load that checks RadioButton1, 3 and 7.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10011 Then  '8:Insertキーと、F11キーと、CapisLockキーを無効にする場合
            ' res = 10011 is Insert (1) + CapsLock (10) + F11 (10000).
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1110 Then  '9:NumLockキーと、F1キーと、CapisLockキーを無効にする場合
            ' res = 1110 is CapsLock (10) + NumLock (100) + F1 (1000). In this layout the CapsLock
            ' block is written last, and the Load string lists it last too.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10110 Then  '10:NumLockキーと、F11キーと、CapisLockキーを無効にする場合
            ' res = 10110 is CapsLock + NumLock + F11, again with CapsLock's block placed after
            ' the other two.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11010 Then  '11:F1キーと、F11キーと、CapisLockキーを無効にする場合
            ' res = 11010 is CapsLock (10) + F1 (1000) + F11 (10000).
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1111 Then  '12:Insertキーと、NumLockキーと、F1キーと、CapisLockキーを無効にする場合
            ' res = 1111 covers four keys (Insert, CapsLock, NumLock, F1), giving a 32-byte array
            ' with 05 as the ninth byte.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H5, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10111 Then  '13:Insertキーと、NumLockキーと、F11キーと、CapisLockキーを無効にする場合
            ' res = 10111 is Insert + CapsLock + NumLock + F11. The only four-key combination
            ' containing CapsLock not yet handled is the one without Insert (11110), which
            ' follows.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H5, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11110 Then  '14:NumLockキーと、F1キーと、F11キーと、CapisLockキーを無効にする場合
            ' res = 11110 is CapsLock + NumLock + F1 + F11, every key except Insert.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H5, &H0, &H0, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11011 Then  '15:Insertキーと、F1キーと、F11キーと、CapisLockキーを無効にする場合
            ' res = 11011 is Insert + CapsLock + F1 + F11, every key except NumLock.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H5, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11111 Then  '16:すべてのキーを無効にする場合
            ' res = 11111 means every disable button is checked. This is the longest array, 36
            ' bytes with 06 as the ninth byte.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H6, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H3A, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1 Then  '17:Insertキーのみを無効にする場合
            ' From here on the CapsLock digit is 0. res = 1 means only RadioButton1 among the odd
            ' buttons is checked, giving the minimal 20-byte array.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H2, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 101 Then  '18:InsertキーとNumLockキーのみを無効にする場合
            ' res = 101 is Insert (1) + NumLock (100).
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1001 Then  '19:InsertキーとF1キーのみを無効にする場合
            ' res = 1001 is Insert (1) + F1 (1000).
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10001 Then  '20:InsertキーとF11キーのみを無効にする場合
            ' res = 10001 is Insert (1) + F11 (10000).
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1101 Then  '21:Insertキーと、NumLockキーと、F1キーのみを無効にする場合
            ' res = 1101 is Insert + NumLock + F1, 28 bytes.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10101 Then  '22:Insertキーと、NumLockキーと、F11キーのみを無効にする場合
            ' res = 10101 is Insert + NumLock + F11, the example traced at the top of this method.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11101 Then  '23:Insertキーと、NumLockキーと、F1キーと、F11キーのみを無効にする場合
            ' res = 11101 is every key except CapsLock, 32 bytes with 05 as the ninth byte.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H5, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 100 Then  '24:NumLockキーのみを無効にする場合
            ' res = 100 means only NumLock is disabled.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H2, &H0, &H0, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1100 Then  '25:NumLockキーと、F1キーのみを無効にする場合
            ' res = 1100 is NumLock + F1. Here the F1 block comes before NumLock's, and the
            ' matching Load string keeps that order.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10100 Then  '26:NumLockキーと、F11キーのみを無効にする場合
            ' res = 10100 is NumLock + F11, with F11's block written first.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11100 Then  '27:NumLockキーと、F1キーと、F11キーのみを無効にする場合
            ' res = 11100 is NumLock + F1 + F11.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H45, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 1000 Then  '28:F1キーのみを無効にする場合
            ' res = 1000 means only F1 is disabled.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H2, &H0, &H0, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11000 Then  '29:F1キーと、F11キーのみを無効にする場合
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            ' res = 11000 is F1 + F11.
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H3, &H0, &H0, &H0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 10000 Then  '30:F11キーのみを無効にする場合
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            ' res = 10000 means only F11 is disabled.
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H2, &H0, &H0, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        ElseIf res = 11001 Then  '31:Insertキーと、F1キーと、F11キーのみを無効にする場合
            ' res = 11001 is Insert + F1 + F11. It is numbered 31 but placed last, and the order
            ' does not matter because each branch tests one exact value.
            Dim regKey_hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry64)
            Dim regKey As Microsoft.Win32.RegistryKey = regKey_hkml.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")

            'Scancode Mapキーは「REG_BINARY」
            'Scancode Mapキーに書き込むバイナリを作成
            Dim data = New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, _
                                   &H4, &H0, &H0, &H0, &H0, &H0, _
                                   &H52, &HE0, &H0, &H0, _
                                   &H3B, &H0, &H0, &H0, _
                                   &H57, &H0, &H0, &H0, _
                                   &H0, &H0}
            'Scancode Mapキーに書き込む
            regKey.SetValue("Scancode Map", data)
            regKey.Close()

        End If

        ' Shown for every res, including 0, because the new map or its removal takes effect only
        ' after a restart. Yes requests an immediate restart and No closes the program.
        If MessageBox.Show("設定は再起動後に有効になります。" + vbCrLf + "すぐに再起動しますか？" + vbCrLf + vbCrLf + "あとで再起動する場合は「いいえ」を選択してください。", "キルボード", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.Yes Then
            Dim myProcessStartInfo As New System.Diagnostics.ProcessStartInfo
            ' shutdown.exe with /r restarts the machine, /f closes running applications without
            ' asking, and /t 0 removes the countdown, so unsaved work in other programs is lost.
            myProcessStartInfo.FileName = "shutdown.exe"
            myProcessStartInfo.Arguments = "/r /f /t 0"
            ' Starting the executable directly, without the shell, lets CreateNoWindow take effect
            ' so no console window flashes up.
            myProcessStartInfo.UseShellExecute = False
            myProcessStartInfo.CreateNoWindow = True
            ' This branch leaves the form open. Nothing further runs in this method once the
            ' restart has been requested.
            System.Diagnostics.Process.Start(myProcessStartInfo)

        Else

            ' On No the program exits at once, without the confirmation used by 終了_Click, because
            ' the setting has already been written.
            Me.Dispose()
            Application.Exit()

        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button becomes checked and when it is cleared. When the
    ''' other button of the pair takes the check, this handler runs again and resets the colour to
    ''' black.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then RadioButton1.ForeColor = Color.Red Else RadioButton1.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Enable buttons turn blue when checked. Together with the red disable buttons, each key then
    ''' shows exactly one coloured button reflecting its current choice.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then RadioButton2.ForeColor = Color.Blue Else RadioButton2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same rule as RadioButton1: CapsLock's disable button is red only while checked.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then RadioButton3.ForeColor = Color.Red Else RadioButton3.ForeColor = Color.Black
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then RadioButton4.ForeColor = Color.Blue Else RadioButton4.ForeColor = Color.Black
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then RadioButton5.ForeColor = Color.Red Else RadioButton5.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' NumLock's enable button follows the blue-when-checked rule used by every even button.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then RadioButton6.ForeColor = Color.Blue Else RadioButton6.ForeColor = Color.Black
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked = True Then RadioButton7.ForeColor = Color.Red Else RadioButton7.ForeColor = Color.Black
    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked = True Then RadioButton8.ForeColor = Color.Blue Else RadioButton8.ForeColor = Color.Black
    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked = True Then RadioButton9.ForeColor = Color.Red Else RadioButton9.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' F11's enable button. Form1_Load relies on these ten handlers for every colour change after
    ''' its own initial pass.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked = True Then RadioButton10.ForeColor = Color.Blue Else RadioButton10.ForeColor = Color.Black
    End Sub

End Class
