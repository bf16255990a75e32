''' <summary>
''' Lets the user pick an accommodation house from a list fetched from the server, then stores the
''' matching suburb in remoteName and closes with OK. On load, each server line of the form
''' house|suburb fills the combo items and the autocomplete source, while suburbNames keeps the
''' suburb at the same index. Before accepting, OK first corrects the case of the typed text, then
''' looks it up in the autocomplete source, and the index it finds selects the suburb.
''' </summary>
Public Class frmDRADETOTimetablerAccommodation
    ''' <summary>
    ''' Index-aligned with the combo's autocomplete source, so a house found at index i has its
    ''' suburb at suburbNames(i).
    ''' </summary>
    Dim suburbNames() As String
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmDRADETOTimetablerAccommodation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim thisWeb As Web
        Dim lines() As String
        Dim words() As String
        Dim i As Integer
        Dim coll As AutoCompleteStringCollection

        comAccommodation.Items.Clear()

        thisWeb = New Web
        thisWeb.Action = "Contacts"
        thisWeb.ExtraArgs = "&ContactAction=AccomSuburbs"
        thisWeb.ConnectToWebServer()

        If thisWeb.result = False Then
            MsgBox(thisWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Each line must hold at least one "|", since words(1) is read below.
        lines = thisWeb.serverMessage.Split(vbLf)
        i = 0
        coll = New AutoCompleteStringCollection
        For i = 0 To lines.GetUpperBound(0)

            words = lines(i).Split("|")

            comAccommodation.Items.Add(words(0))
            coll.Add(words(0))

            ' Grows the array by one each pass so it stays aligned with the items added.
            ReDim Preserve suburbNames(i)
            suburbNames(i) = words(1)

        Next
        comAccommodation.AutoCompleteCustomSource = coll
        comAccommodation.SelectedIndex = 0
        coll = Nothing
    End Sub

    Private Sub comAccommodation_Enter(sender As Object, e As EventArgs) Handles comAccommodation.Enter
        Dim i As Integer
        Dim item As String
        Dim thisItem As String

        ' Matching is case-insensitive; on a match the text takes the stored spelling, so "grand
        ' hotel" becomes "Grand Hotel" and passes the exact check in cmdOK_Click.
        item = comAccommodation.Text.ToUpper
        If item = "" Then Exit Sub

        For i = 0 To comAccommodation.AutoCompleteCustomSource.Count - 1
            thisItem = comAccommodation.AutoCompleteCustomSource(i).ToUpper
            If item = thisItem Then
                comAccommodation.Text = comAccommodation.AutoCompleteCustomSource(i)
                Exit For
            End If
        Next

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim i As Integer
        Dim found As Boolean

        'Validate entry
        comAccommodation_Enter(comAccommodation, EventArgs.Empty)
        found = False
        ' This comparison is case-sensitive, so it relies on the case correction just run.
        For i = 0 To comAccommodation.AutoCompleteCustomSource.Count - 1
            If comAccommodation.Text = comAccommodation.AutoCompleteCustomSource(i) Then
                found = True
                Exit For
            End If
        Next

        If found = False Then
            MsgBox("A valid accommodation house has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Exit For leaves i at the matched index, which picks the suburb.
        remoteName = suburbNames(i)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
