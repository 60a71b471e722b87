''' <summary>
''' Fills the about window from the assembly's title, version and description when it loads, and on
''' closing takes its name off clsGlobal's list of open windows, so that the menu can open it again.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Programmangaben aus den Assembly-Informationen anzeigen
        Me.Text = "Info über " & My.Application.Info.Title
        Me.lblTitel.Text = My.Application.Info.Title
        Me.lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
        Me.lblBeschreibung.Text = My.Application.Info.Description

    End Sub

    Private Sub frmAbout_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        clsGlobal.FormSchliessen(Me.Name)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

End Class
