''' <summary>
''' Shows a donation window whose close button is turned off through its window class style. One
''' link opens the default mail handler, and two links each copy their own displayed address to the
''' clipboard, then confirm the copy in a message box.
''' </summary>
Public Class Form2

    'フォームの閉じるボタンを無効にする
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, _
            Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
        Get
            Const CS_NOCLOSE As Integer = &H200
            ' Starting from the base parameters keeps the other styles, and the Or adds the
            ' no-close class bit without clearing any existing bits.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property


    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        ' A mailto URI given to Process.Start is opened by whatever mail handler the system has
        ' registered.
        System.Diagnostics.Process.Start("mailto:donation@mail.example")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The copied address is the label's displayed text, so editing LinkLabel1.Text changes
        ' what users paste.
        'クリップボードに文字列をコピーする
        Clipboard.SetText(LinkLabel1.Text)

        MessageBox.Show("Bitcoin（ビットコイン）のアドレスをコピーしました。", "キルボード",
           MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub


    ''' <summary>
    ''' Works like the LinkLabel1 handler, copying this label's own text; Clipboard.SetText throws
    ''' if that text is empty.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        'クリップボードに文字列をコピーする
        Clipboard.SetText(LinkLabel2.Text)

        MessageBox.Show("Ethereum（イーサリアム）のアドレスをコピーしました。", "キルボード",
           MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

End Class
