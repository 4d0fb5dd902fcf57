Public NotInheritable Class frmAboutBox

    Private Sub frmAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Establecer el título del formulario
        Dim strApplicationTitle As String
        ' An empty Title falls back to the assembly name with any extension removed.
        If My.Application.Info.Title <> "" Then
            strApplicationTitle = My.Application.Info.Title
        Else
            strApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", strApplicationTitle)
        ' Inicializar el texto de los datos de la ventana

        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Escape also closes the box, through CancelButton.
        Me.Close()
    End Sub

End Class
