Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Fills the dialog from the assembly's information, which part.vbproj sets (Product,
    ''' Copyright).
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = String.Format("{0} のバージョン情報", My.Application.Info.ProductName)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("バージョン {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright

    End Sub

End Class
