' Handles a few launcher form events. Clicking the push-pin image toggles a cover panel and moves
' the pin diagonally. A help button shows a message box about Kickstart KEY files. A focus handler
' processes pending window messages.
Partial Public Class frmPocketUAELauncher
    Inherits System.Windows.Forms.Form

#Region " ------------------------------- PUBLIC/PRIVATE STUFF --------------------------- "

    Private Sub picPushPin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPushPin.Click

        ' The 6-pixel shifts in the two branches cancel each other, so repeated clicks alternate
        ' the pin between two positions that follow the panel's visibility.
        If Me.pnlCoverPushPin.Visible Then
            Me.pnlCoverPushPin.Visible = False
            Me.picPushPin.Top -= 6
            Me.picPushPin.Left += 6
        Else
            Me.pnlCoverPushPin.Visible = True
            Me.picPushPin.Top += 6
            Me.picPushPin.Left -= 6
        End If

    End Sub

    Private Sub tabUAE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabUAE.SelectedIndexChanged


    End Sub

    Private Sub btnHelpKickstartKEY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelpKickstartKEY.Click
        Dim strHelp As Object = "If your emulation requires a .KEY file to accompany it, select it from this list." & _
            "  Files of these types with the extension of '.KEY' need to be placed within the folder named 'Keys'."

        MsgBox(strHelp, MsgBoxStyle.Information, "Kickstart ROM KEY File")
    End Sub

    Private Sub frmPocketUAELauncher_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Processes queued window messages each time the form gains focus.
        Application.DoEvents()
    End Sub

#End Region

End Class
