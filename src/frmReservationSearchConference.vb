' Searches reservations by conference: on load the conference names are fetched from the web
' server into the combo box, and OK sends the chosen name back as a SearchConference request. A
' single-line reply opens that reservation, reusing an already open frmReservation with the same
' ID. A multi-line reply goes whole to frmReservationMatches. The load step must fill the list for
' OK to search at all, since an empty list stops it.
Option Strict On
Option Explicit On

Public Class frmReservationSearchConference

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim myWeb As Web
        Dim myString As String
        Dim myStrings() As String
        Dim myData() As String
        Dim iCount As Integer
        Dim myForm As Form
        Dim bFound As Boolean

        ' Confirm that something was actually selected
        If comConference.Items.Count = 0 Then
            ' Only an empty list is caught here, which happens when loading the conferences failed
            ' or returned nothing; Load selects the first item once any are added.
            MsgBox("A conference has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        myWeb = New Web
        myWeb.Action = "Reservations"
        ' The selected item text is sent as it appears in the list, escaped for the request.
        myWeb.ExtraArgs = "&ResAction=SearchConference" & "&Conference=" & Uri.EscapeDataString(comConference.Text)
        myWeb.ConnectToWebServer()
        ' As in the load step, a false result means serverMessage carries the error to show; the
        ' cursor is reset on each early exit.
        If myWeb.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            comConference.Focus()
            Exit Sub
        End If

        ' A successful but empty reply means no reservation belongs to this conference.
        If myWeb.serverMessage = "" Then
            Me.Cursor = Cursors.Default
            MsgBox("There are no matching reservations for this conference!", MsgBoxStyle.Information)
            comConference.Focus()
            Exit Sub
        End If

        myString = myWeb.serverMessage
        myWeb = Nothing

        ' One record per line; a trailing line feed adds an empty element, pushing the upper bound
        ' to 1 and routing to the matches list.
        myStrings = myString.Split(CType(vbLf, Char))

        ' If only one record returned, open it and exit
        If myStrings.GetUpperBound(0) = 0 Then
            ' The first pipe-separated field is the reservation ID compared against open forms.
            myData = myStrings(0).Split(CType("|", Char))

            bFound = False

            ' Firstly, check to make sure reservation isn't already open
            For iCount = 0 To My.Application.OpenForms.Count - 1
                ' Scans open forms so the same reservation is not opened twice; the first
                ' frmReservation with a matching reservationID is brought forward.
                If TypeOf My.Application.OpenForms(iCount) Is frmReservation Then
                    'Yes, a reservation form is open
                    myForm = CType(My.Application.OpenForms(iCount), Form)

                    If CType(myForm, frmReservation).reservationID = myData(0) Then
                        ' This reservation form is already open
                        myForm.BringToFront()
                        bFound = True
                        Exit For
                    End If
                End If
            Next

            If bFound = False Then
                ' remoteID is assigned before the form is constructed and shown, so code run
                ' during its creation or load can read it.
                remoteID = myData(0)
                myForm = New frmReservation
                myForm.MdiParent = frmMain
                myForm.Show()
                myForm.BringToFront()
            End If

        Else
            ' The default instance is reused across searches, and showMatches gets the unsplit
            ' reply.
            frmReservationMatches.MdiParent = frmMain
            frmReservationMatches.Show()
            frmReservationMatches.BringToFront()
            frmReservationMatches.showMatches(myString)
        End If
        Me.Cursor = Cursors.Default

        ' Leave Open keeps the current selection and returns focus for another search.
        If chkLeaveOpen.Checked = True Then
            comConference.Focus()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub frmReservationSearchName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set defaults
        Dim myWeb As Web
        Dim myString As String
        Dim myStrings() As String
        Dim iCount As Integer

        ' Clearing first means loading again never duplicates names.
        comConference.Items.Clear()

        chkLeaveOpen.Checked = False

        ' Get the conference list from the database
        myWeb = New Web
        myWeb.Action = "Reservations"
        myWeb.ExtraArgs = "&ResAction=ListConferences"
        myWeb.ConnectToWebServer()
        ' On failure the error is shown and the list stays empty, which cmdOK then reports as no
        ' selection; no wait cursor is used during this request.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If myWeb.serverMessage = "" Then
            Exit Sub
        End If

        myString = myWeb.serverMessage

        ' Each line becomes one item; a trailing line feed would add an empty entry.
        myStrings = myString.Split(CType(vbLf, Char))

        For iCount = 0 To myStrings.GetUpperBound(0)
            comConference.Items.Add(myStrings(iCount))
        Next

        ' Makes the first conference the default; the split always yields at least one element, so
        ' index 0 exists here.
        comConference.SelectedIndex = 0
    End Sub

    Private Sub frmReservationSearchNumber_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        comConference.Focus()
    End Sub
End Class
