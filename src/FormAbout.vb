Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' The About box takes its texts from the assembly information when it loads.
''' </summary>
Public NotInheritable Class FormAbout

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Imposta il titolo della finestra di dialogo
        Dim applicationTitle As String
        ' When Title is empty, the caption falls back to the assembly name, so it is never blank.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Text = String.Format(GlobalMessages.Translate("Informazioni su {0}"), applicationTitle)
        ' Inizializza tutto il testo visualizzato nella finestra di dialogo Info dell'applicazione
        ' a livello di codice, in base ai valori recuperati da informazioni sull'assembly.
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format(GlobalMessages.Translate("Versione {0}"), My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
        ' The assembly description itself goes through Translate, so it also serves as the lookup
        ' key.
        LabelBoxDescription.Text = GlobalMessages.Translate("Descrizione:") & vbCrLf & vbCrLf & GlobalMessages.Translate(My.Application.Info.Description)
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Close()
    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("https://www.ixdezo.it/software/applicativi/ixdezo-pc-count/")
    End Sub

End Class
