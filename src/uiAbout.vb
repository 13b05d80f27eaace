' About dialog whose link labels open web addresses read from application settings, logging any
' launch failure through cMain.WriteLogFile so no exception escapes the handler. On load it shows
' the version and patch level and fills the text box from a plain-text licence file next to the
' executable. Clicking the picture closes the form.
Imports System.Diagnostics
Imports System.Windows.Forms

Public Class uiAbout

    Private Sub lbl_Hyperlink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_Hyperlink.LinkClicked
        Try
            ' Process.Start passes the address string to the shell's default handler, so whatever
            ' program is registered for it opens the page.
            System.Diagnostics.Process.Start(My.Settings.ProjectWebPage)
        Catch ex As Exception
            cMain.WriteLogFile(ex, cMain.LogFileType.AddError, "")
        End Try
    End Sub

    Private Sub lbl_Hyperlink2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_Hyperlink2.LinkClicked
        Try
            System.Diagnostics.Process.Start(My.Settings.IconWebPage)
        Catch ex As Exception
            cMain.WriteLogFile(ex, cMain.LogFileType.AddError, "")
        End Try
    End Sub

    Private Sub lbl_CodeProject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_CodeProject.LinkClicked
        Try
            System.Diagnostics.Process.Start(My.Settings.DiskWebPage)
        Catch ex As Exception
            cMain.WriteLogFile(ex, cMain.LogFileType.AddError, "")
        End Try
    End Sub

  Private Sub uiAbout_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    Me.lbl_Version.Text = String.Format("GGH V {0} PL {1}", My.Application.Info.Version.ToString, My.Settings.PatchLevel.ToString)

    Try
      ' The path is built from StartupPath, so it does not depend on the current working
      ' directory.
      Me.RichTextBox1.LoadFile(System.IO.Path.Combine(Application.StartupPath, "Lizenz.txt"), RichTextBoxStreamType.PlainText)
    Catch ex As Exception
      ' Any load failure, such as a missing or unreadable file, shows this same message.
      Me.RichTextBox1.Text = "Die Lizenzdatei ist nicht vorhanden."
    End Try

  End Sub

  Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
    Me.Close()
  End Sub

  Private Sub lbl_Hyperlink5_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_Hyperlink5.LinkClicked
    Try
      System.Diagnostics.Process.Start(My.Settings.IconWebPage2)
    Catch ex As Exception
      cMain.WriteLogFile(ex, cMain.LogFileType.AddError, "")
    End Try
  End Sub
End Class
