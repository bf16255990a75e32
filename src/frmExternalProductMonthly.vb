''' <summary>
''' Shows, for a chosen month and year, each external product's number of sales, sales total and
''' commission, with the two money totals beneath the list. Load selects the current month and year
''' and fetches them, and Show fetches again for whatever is picked. loadMonth clears the list,
''' records the chosen month for the title, asks the server's Finance action for that month, and
''' fills lv while summing the two money columns. saveListView writes lv out under that recorded
''' month, and the main Save menu can reach it only while the window is active.
''' </summary>
Public Class frmExternalProductMonthly
    ''' <summary>
    ''' Month and year of the rows in lv, as "March 2026", for the saved sheet's title.
    ''' </summary>
    Dim shownMonth As String = ""

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmExternalProductMonthly_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main Save menu writes this list while the window is active.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmExternalProductMonthly_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmExternalProductMonthly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SelectedIndex is zero-based, so month 3 selects index 2, the inverse of the + 1 sent to
        ' the server.
        comMonth.SelectedIndex = Today.Month - 1
        ' Maximum is raised before Value is set, because a Value above Maximum throws.
        If Today.Year > udYear.Maximum Then udYear.Maximum = Today.Year
        udYear.Value = Today.Year
        loadMonth()
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        loadMonth()
    End Sub

    Private Sub loadMonth()
        lv.Items.Clear()
        labTotal.Text = ""
        ' Recorded before the request, so a failed or empty fetch still titles the saved sheet
        ' with the month picked.
        shownMonth = comMonth.Text & " " & udYear.Value.ToString

        Me.Cursor = Cursors.WaitCursor
        Dim web As New Web
        web.Action = "Finance"
        ' The month goes as 1 to 12.
        web.ExtraArgs = "&SubAction=ListExternalSales&Month=" & (comMonth.SelectedIndex + 1).ToString & "&Year=" & udYear.Value.ToString
        web.ConnectToWebServer()
        ' The cursor is reset here because Exit Sub skips the reset at the end.
        If web.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim results As String = web.serverMessage
        web = Nothing
        ' An empty reply means nothing in that month.
        If results = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Example: lines "A|2|10.5|1.05" and "B|1|4.5|0.45" give "Sales: $ 15.00    Commission: $
        ' 1.50".
        Dim totalSales As Double = 0
        Dim totalCommission As Double = 0
        ' One product per line: name|number of sales|sales total|commission total.
        Dim lines() As String = results.Split(ControlChars.Lf)
        Dim i As Integer
        lv.BeginUpdate()
        For i = 0 To lines.GetUpperBound(0)
            ' Every line must carry all four fields; the count f(1) is shown as sent, while f(2)
            ' and f(3) are parsed with CDbl.
            Dim f() As String = lines(i).Split("|"c)
            Dim l As ListViewItem = lv.Items.Add(f(0))
            l.SubItems.Add(f(1))
            l.SubItems.Add(CDbl(f(2)).ToString("#,##0.00"))
            l.SubItems.Add(CDbl(f(3)).ToString("#,##0.00"))
            totalSales += CDbl(f(2))
            totalCommission += CDbl(f(3))
        Next
        lv.EndUpdate()
        labTotal.Text = "Sales: $ " & totalSales.ToString("#,##0.00") & "    Commission: $ " & totalCommission.ToString("#,##0.00")
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        ' shownMonth is the month last loaded, which can differ from the controls if they were
        ' changed without pressing Show.
        saveListViewContents(lv, fileName, "External Product Sales - " & shownMonth)
        Me.Cursor = Cursors.Default
    End Sub

End Class
