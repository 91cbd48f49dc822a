''' <summary>
''' Splash screen shown by My.Application while the program starts (see MyApplication.Designer.vb).
''' It runs on the splash thread before the Startup handler fills GlobalMessages, so its texts
''' come only from the assembly information and it touches no other form.
''' </summary>
Public NotInheritable Class FormSplash

    Private Sub FormSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Titolo dell'applicazione; se manca si usa il nome dell'assembly
        If My.Application.Info.Title <> String.Empty Then
            LblApplicationTitle.Text = My.Application.Info.Title
        Else
            LblApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Versione e copyright dalle informazioni sull'assembly
        LblVersion.Text = String.Format("Versione {0}", My.Application.Info.Version.ToString)
        LblCopyright.Text = My.Application.Info.Copyright

        PicLogo.Image = My.Resources.DefaultLogo
    End Sub

End Class
