' Runs at application startup and stops it, with a message, when the install check or the OS check
' fails. Otherwise, if IsUpdate returns False, it adds one to the splash warning count and opens
' the warnings tab. It then applies the settings and steps the splash progress bar through four
' labelled stages.
Namespace My

    Partial Friend Class MyApplication

        Private Sub Me_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Each failed check sets the splash dialog result to Cancel, shows the message and
            ' then sets e.Cancel, so the rest of startup never runs.
            If Not loadSettings.isComplete() Then
                My.Forms.splashForm.DialogResult = DialogResult.Cancel
                MessageBox.Show("Deployment Dorrovex Kit est incomplet, le dossier « composants » ou" & vbCrLf & "un de ses sous-dossiers est introuvable." & vbCrLf & "L'application va se fermer.", My.Forms.mForm.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
                Return
            End If
            If loadSettings.isBadSystem() Then
                My.Forms.splashForm.DialogResult = DialogResult.Cancel
                MessageBox.Show("Deployment Dorrovex Kit est compatible avec" & vbCrLf & "Windows 10 et 11 uniquement." & vbCrLf & "L'application va se fermer.", My.Forms.mForm.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
                Return
            End If
            Dim warnings As Integer
            If Not loadSettings.IsUpdate() Then
                My.Forms.mForm.tCtrlSettings.Left = 0
                My.Forms.mForm.mFormTheme_btnOptions.Text = "↩"
                My.Forms.mForm.mFormTheme_MenuStrip.Visible = False
                My.Forms.mForm.tCtrlSettings2Update_lnkGetUpdate.Visible = True
                My.Forms.mForm.tCtrlSettings.SelectedTab = My.Forms.mForm.tCtrlSettings3Warnings
                My.Forms.splashForm.splsh_pb_warning.Visible = True
                My.Forms.splashForm.lblnbrWarng.Visible = True
                ' The label text must parse as an integer, because Convert.ToInt32 is used rather
                ' than a tolerant parse.
                warnings = Convert.ToInt32(My.Forms.splashForm.lblnbrWarng.Text)
                warnings = warnings + 1
                My.Forms.splashForm.lblnbrWarng.Text = warnings.ToString()
            End If
            loadSettings.SetSettings()
            Dim r As Integer
            ' r \ 30 maps 0..3000 to 0..100 percent, and the stages begin at 750 (25), 1350 (45)
            ' and 1950 (65). At r = 1350 two conditions match, so the loading-components text
            ' replaces the update-check text.
            For r = 0 To 3000
                If r < 750 Then My.Forms.splashForm.UpdateProgress(Language.strInitialize & "...", r \ 30)
                If r >= 750 AndAlso Not r > 1350 Then My.Forms.splashForm.UpdateProgress(Language.strCheckUpdate & "...", r \ 30)
                If r >= 1350 AndAlso Not r > 1950 Then My.Forms.splashForm.UpdateProgress(Language.strLoadingComponents & "...", r \ 30)
                If r > 1950 Then My.Forms.splashForm.UpdateProgress(Language.strLoadingSettings & "...", r \ 30)
            Next
        End Sub

    End Class

End Namespace
