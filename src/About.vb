''' <summary>
''' Shows the program's name, version, copyright, company and description, as the assembly
''' information in App.vbproj gives them. OK, Enter or Esc closes it.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "About " & .Title
            lProduct.Text = .ProductName
            lVersion.Text = "Version " & .Version.ToString
            lCopyright.Text = .Copyright
            lCompany.Text = .CompanyName
            lDescription.Text = .Description
        End With
    End Sub

End Class
