''' <summary>
''' 关于: the program's title, version, copyright and description from My.Application.Info.
''' </summary>
Public Class AboutBox1
    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = "关于 " + My.Application.Info.Title
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "版本 " + My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub
End Class
