' Stand-in for SendFileTo.MAPI, the Windows Simple MAPI wrapper that opened the mail client's
' compose window with a file attached (frmUserCard's CO2 statement email). There is no mail
' client here, so the message is written to a folder instead: $TABS_MAIL_DIR when set, else
' "mail" under the user's local application data. Each message gets its own sub-folder holding
' message.txt (recipients, subject, body, attachment names) and a copy of each attachment.
Imports System.IO

Namespace SendFileTo

    Public Class MAPI

        Private recipients As New List(Of String)
        Private attachments As New List(Of String)

        Public Sub AddAttachment(ByVal strAttachmentFileName As String)
            attachments.Add(strAttachmentFileName)
        End Sub

        Public Sub AddRecipientTo(ByVal email As String)
            recipients.Add(email)
        End Sub

        ''' <summary>
        ''' Writes the message out and returns 0, as MAPI does on success.
        ''' </summary>
        Public Function SendMailPopup(ByVal strSubject As String, ByVal strBody As String) As Integer
            Dim root As String = Environment.GetEnvironmentVariable("TABS_MAIL_DIR")
            If String.IsNullOrEmpty(root) Then
                root = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "mail")
            End If
            Dim folder As String = Path.Combine(root, Date.Now.ToString("yyyyMMdd-HHmmss-fff"))
            Directory.CreateDirectory(folder)

            Dim names As New List(Of String)
            For Each a As String In attachments
                File.Copy(a, Path.Combine(folder, Path.GetFileName(a)), True)
                names.Add(Path.GetFileName(a))
            Next

            File.WriteAllText(Path.Combine(folder, "message.txt"),
                              "To: " & String.Join("; ", recipients) & vbLf &
                              "Subject: " & strSubject & vbLf &
                              "Attachments: " & String.Join("; ", names) & vbLf & vbLf &
                              strBody & vbLf)
            Return 0
        End Function

    End Class

End Namespace
