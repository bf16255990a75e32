''' <summary>
''' Shows report text in an embedded browser, sizes itself to the main window's MDI client area when
''' loaded, and turns the main menu's save and print items on only while it is the active window.
''' </summary>
Public Class frmReports
    Public myHTML As String
    Public reportType As String

    Private Sub frmReports_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Enable save and printing
        frmMain.mnuSaveReport.Enabled = True
        frmMain.mnuPrint.Enabled = True
    End Sub

    Private Sub frmReports_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Undoes the Activated handler so save and print stay off when no report is in focus.
        frmMain.mnuSaveReport.Enabled = False
        frmMain.mnuPrint.Enabled = False
    End Sub

    ' Set report type and text
    Public Sub setReportType(ByVal reportTitle As String, ByVal reportText As String)
        Me.Text = "TABS Reports: " & reportTitle
        Me.reportType = reportTitle
        Me.myHTML = reportText
        ' Setting DocumentText makes the browser render the stored text.
        browser.DocumentText = myHTML
    End Sub

    Private Sub frmReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If frmMain has no MdiClient control, this stays empty and the form's bounds become
        ' Rectangle.Empty.
        Dim ClientRectangle As Rectangle = Rectangle.Empty
        For Each c As Control In frmMain.Controls
            If TypeOf c Is MdiClient Then ClientRectangle = c.ClientRectangle
        Next
        Me.Bounds = ClientRectangle
    End Sub

End Class
