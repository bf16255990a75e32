' LISTS THE CONTACTS OF ONE CLASS, FETCHED FROM THE WEB SERVER WHENEVER A CLASS IS PICKED IN THE
' COMBO BOX, WITH EACH LIST ITEM SHOWING A NAME AND HOLDING THE CONTACT ID IN ITS TAG. A DOUBLE
' CLICK OPENS THE CONTACT'S USER CARD, OR BRINGS AN OPEN ONE FORWARD, WHILE A SINGLE PRESS STARTS
' A DRAG OF THE SELECTED CONTACTS. THE CONTEXT MENU ACTIONS ALL WORK ON THE FIRST SELECTED ITEM.
' DELETEICON AND UPDATEICON LET OTHER CODE KEEP THE LIST IN STEP WITH CONTACT CHANGES BY ID.
Imports System.ComponentModel

Public Class frmUserSearchClass

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmUserSearchName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.A Then
            If e.Control Then
                ' SUPPRESSING THE KEY PRESS STOPS CTRL+A FROM ALSO REACHING THE FOCUSED CONTROL AS
                ' A TYPED KEY.
                e.Handled = True
                e.SuppressKeyPress = True
                For i = 0 To lv.Items.Count - 1
                    lv.Items(i).Selected = True
                Next
                lv.Focus()
            End If
        End If
    End Sub

    Private Sub lv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv.MouseDown

        ' CHECK THAT CONTROL, SHIFT OR RIGHT MOUSE BUTTON ARE NOT PRESSED
        If My.Computer.Keyboard.CtrlKeyDown Then
            Exit Sub
        End If
        ' SHIFT AND CONTROL PRESSES ARE LEFT TO THE LIST VIEW'S OWN MULTI-SELECTION, AND THE RIGHT
        ' BUTTON IS LEFT FOR THE CONTEXT MENU.
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub

        Dim o As ListViewItem
        o = sender.GetItemAt(e.X, e.Y)
        ' NOTHING MEANS THE PRESS LANDED ON EMPTY SPACE, SO THERE IS NOTHING TO OPEN OR DRAG.
        If o Is Nothing Then Exit Sub

        ' PROCESS MOUSE DOWN ON SELECTED ITEMS IF MOUSE IS CLICKED TWICE
        If e.Clicks > 1 Then ' OPEN SELECTION
            Cursor = Cursors.WaitCursor

            ' SELECT THE SELECTED ITEMS
            lv.SelectedItems.Clear()
            o.Selected = True
            Me.Refresh()

            ' OPEN THE USER CARD
            Dim id As String = lv.SelectedItems(0).Tag
            Dim frm As frmUserCard
            ' LOOKS FOR A USER CARD ALREADY SHOWING THIS CONTACT SO A SECOND COPY IS NOT OPENED.
            For i = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(i) Is frmUserCard Then
                    frm = DirectCast(My.Application.OpenForms(i), frmUserCard)
                    If frm.contactID = id Then
                        frm.BringToFront()
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            Next
            frm = New frmUserCard
            frm.MdiParent = frmMain
            frm.Show()
            ' THE CARD IS LOADED AFTER IT HAS BEEN SHOWN AS AN MDI CHILD OF THE MAIN FORM.
            frm.setContact(id)
            Cursor = Cursors.Default
            Exit Sub
        End If


        ' MAKE SURE AN ITEM IS SELECTED
        If Not o.Selected Then
            lv.SelectedItems.Clear()
            o.Selected = True
            lv.Refresh()
        End If

        ' START DRAGGING


        Dim info As String
        ' FOR ITEMS WITH TAGS 12 AND 40 NAMED ANN AND BOB THE DRAG TEXT BECOMES
        ' CONTACTSEARCH|12|ANN|40|BOB, THE PREFIX TELLING DROP TARGETS WHERE IT CAME FROM.
        info = "ContactSearch"
        For i = 0 To lv.SelectedItems.Count - 1
            info &= "|" & lv.SelectedItems(i).Tag & "|" & lv.SelectedItems(i).Text
        Next

        lv.DoDragDrop(info, DragDropEffects.Copy)


    End Sub
    Public Sub deleteIcon(ByVal id As String)

        ' EXIT FOR STOPS AT THE FIRST MATCH, WHICH ALSO MATTERS BECAUSE REMOVING AN ITEM SHIFTS
        ' LATER INDICES WHILE THE LOOP BOUND WAS FIXED AT THE START.
        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = id Then
                lv.Items.RemoveAt(i)
                Exit For
            End If
        Next

    End Sub
    Public Sub updateIcon(ByVal id As String, ByVal cName As String)
        ' ONLY THE FIRST ITEM WITH A MATCHING ID IS RENAMED.
        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = id Then
                lv.Items(i).Text = cName
                Exit For
            End If
        Next
    End Sub



    Private Sub frmUserSearchKeyword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SETTING THE INDEX RAISES SELECTEDINDEXCHANGED, SO THE FIRST CLASS IS LOADED WHEN THE
        ' FORM OPENS.
        If comClass.SelectedItem Is Nothing Then comClass.SelectedIndex = 0
    End Sub

    Private Sub comClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comClass.SelectedIndexChanged
        Me.Cursor = Cursors.WaitCursor
        lv.Items.Clear()
        Me.Refresh()

        Dim conn As New Web
        conn.Action = "Contacts"
        ' THE CLASS IS SENT AS ITS COMBO INDEX, SO THE ORDER OF THE COMBO ENTRIES DECIDES WHICH
        ' CLASS THE SERVER SEARCHES.
        conn.ExtraArgs = "&ContactAction=SearchClass&Class=" & comClass.SelectedIndex.ToString
        conn.ConnectToWebServer()

        If conn.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(conn.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' AN EMPTY REPLY MEANS NO CONTACTS, AND THE LIST STAYS CLEARED.
        If conn.serverMessage = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' GET THE RESPONSE INTO AN ARRAY
        Dim response As String = conn.serverMessage
        conn = Nothing

        lv.BeginUpdate()
        Dim responses() As String = response.Split(CChar(vbLf))
        For i = 0 To responses.GetUpperBound(0)
            ' EACH LINE IS ID|NAME, SO 12|ANN ADDS AN ITEM SHOWING ANN, USING IMAGE 0, WITH TAG
            ' 12.
            Dim s() As String = responses(i).Split(CChar("|"))
            Dim li As ListViewItem = lv.Items.Add(s(1), 0)
            li.Tag = s(0)
        Next
        lv.EndUpdate()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cm_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cm.Opening
        ' CANCELLING WITH NO SELECTION KEEPS THE MENU HANDLERS' USE OF SELECTEDITEMS(0) FROM
        ' FAILING.
        If lv.SelectedItems.Count = 0 Then e.Cancel = True
    End Sub

    Private Sub ViewCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewCardToolStripMenuItem.Click

        Me.Cursor = Cursors.WaitCursor
        General.loadContactCard(lv.SelectedItems(0).Tag)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub EditDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditDetailsToolStripMenuItem.Click
        ' THE ID IS HANDED TO THE EDIT DIALOG THROUGH GENERAL.REMOTEID. ON OK, AN OPEN CARD FOR
        ' THE SAME CONTACT IS RELOADED SO IT SHOWS THE EDITED DETAILS.
        General.remoteID = lv.SelectedItems(0).Tag
        frmUserAdd.ShowDialog()
        If frmUserAdd.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim frm As frmUserCard
            Dim i As Integer = 0
            For i = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(i) Is frmUserCard Then
                    frm = DirectCast(My.Application.OpenForms(i), frmUserCard)
                    If frm.contactID = lv.SelectedItems(0).Tag Then
                        frm.setContact(lv.SelectedItems(0).Tag)
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub


    Private Sub JournalEntriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JournalEntriesToolStripMenuItem.Click
        ' THE JOURNAL, ATTACHMENT, ALIAS AND KEYWORD VIEWS ARE ALL GIVEN THE DISPLAYED NAME FIRST
        ' AND THE CONTACT ID SECOND.
        General.loadContactJournal(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub

    Private Sub AttachmentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachmentsToolStripMenuItem.Click
        General.loadContactAttachments(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub

    Private Sub AliasesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AliasesToolStripMenuItem.Click
        General.loadContactAliases(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub

    Private Sub KeywordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeywordsToolStripMenuItem.Click
        General.loadContactKeywords(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub
End Class
