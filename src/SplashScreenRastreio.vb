Partial Public NotInheritable Class SplashScreenRastreio

    Private Sub SplashScreenRastreio_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        If My.Application.Info.Title <> "" Then
            ' A non-empty Title shows the assembly Description. Otherwise the assembly file name
            ' is shown.
            ApplicationTitle.Text = My.Application.Info.Description
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class
