''' <summary>
''' Dialog that collects a journal entry's title, text and private flag. Load clears all three
''' fields and Shown puts focus on the title. OK refuses a blank or whitespace-only title and
''' otherwise closes with DialogResult.OK, while Cancel closes without setting it.
''' </summary>
Public Class frmUserJournalAdd

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        If txtTitle.Text.Trim = "" Then
            MsgBox("A journal title is mandatory!", MsgBoxStyle.Exclamation)
            txtTitle.Focus()
            Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub frmUserJournalAdd_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        txtTitle.Text = ""
        txtJournal.Text = ""
        chkPrivate.Checked = False

    End Sub

    Private Sub frmUserJournalAdd_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        txtTitle.Focus()

    End Sub

End Class
