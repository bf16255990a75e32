''' <summary>
''' Every scheduled train service. Times come from the server in the 12- or 24-hour form chosen
''' in the options.
''' </summary>
Public Class frmTimetableFull

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        loadTimetable()
    End Sub

    Private Sub Me_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub Me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadTimetable()
    End Sub

    ''' <summary>
    ''' Called again by the options when the 12/24-hour setting changes.
    ''' </summary>
    Public Sub loadTimetable()
        Dim myWeb As New Web
        Dim displayMode As String
        Dim rows() As String
        Dim fields() As String
        Dim lvItem As ListViewItem

        ' Cleared first so a failed request never leaves an old timetable on show.
        lv.Items.Clear()

        If My.Settings.timetable24Hours = True Then
            displayMode = "24"
        Else
            displayMode = "12"
        End If

        Me.Cursor = Cursors.WaitCursor

        myWeb.Action = "Timetable"
        myWeb.ExtraArgs = "&SubAction=Full&DisplayMode=" & displayMode
        myWeb.ConnectToWebServer()

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            myWeb = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' An empty reply means no services. Otherwise one service per line:
        ' trainNumber|days|origin|destination|domesticTime|internationalTime
        If myWeb.serverMessage <> "" Then
            rows = myWeb.serverMessage.Split(vbLf)
            lv.BeginUpdate()
            For i As Integer = 0 To rows.GetUpperBound(0)
                fields = rows(i).Split("|"c)
                lvItem = lv.Items.Add(fields(0))
                lvItem.SubItems.Add(fields(1))
                lvItem.SubItems.Add(fields(2))
                lvItem.SubItems.Add(fields(3))
                lvItem.SubItems.Add(fields(4))
                lvItem.SubItems.Add(fields(5))
            Next
            lv.EndUpdate()
        End If

        myWeb = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub saveTimetable(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Full Timetable")
        Me.Cursor = Cursors.Default
    End Sub

End Class
