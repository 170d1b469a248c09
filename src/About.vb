' Fills an about dialog from the running assembly's metadata when the form loads, and closes the
' dialog when the OK button is clicked.
Imports DevExpress.XtraEditors
Partial Public Class About
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uygulamanın Title-text'ini çekmeye çalışır. Başarısız olursa
        ' uygulamanın adını alır.
        Dim ApplicationTitle As String
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ' GetFileNameWithoutExtension drops any extension, so an assembly name such as
            ' MyApp.exe would show as MyApp in the title.
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub sbOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbOk.Click
        Me.Close()
    End Sub

End Class
