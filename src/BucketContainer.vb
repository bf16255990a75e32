''' <summary>
''' Holds an ordered list of contact ID and name pairs in an array that grows by one slot on each
''' Add, with myCount tracking the used entries. Remove and Update act on the first entry matching
''' an ID, and the two getters read by position.
''' </summary>
Public Class BucketContainer

    'This is a list of ID and Actual names held in a bucket.

    Private myContacts() As contactsStruct
    Private myCount As Integer

    Private Structure contactsStruct
        Public contactID As String
        Public contactName As String
    End Structure

    Public ReadOnly Property Count() As Integer
        Get
            Return myCount
        End Get
    End Property

    ''' <summary>
    ''' No duplicate check is made, so an ID can be stored twice; Remove and Update then affect only
    ''' the first match.
    ''' </summary>
    Public Sub Add(ByVal contactID As String, ByVal contactName As String)
        ReDim Preserve myContacts(myCount)
        myContacts(myCount).contactID = contactID
        myContacts(myCount).contactName = contactName
        myCount += 1
    End Sub

    Public Sub Remove(ByVal contactID As String)

        If myCount = 0 Then Exit Sub

        If myCount = 1 Then
            If myContacts(0).contactID = contactID Then
                myContacts = Nothing
                myCount = 0
            End If
        Else
            Dim found As Boolean = False
            For I As Integer = 0 To myCount - 1
                If myContacts(I).contactID = contactID Then found = True
                If found And I <> myCount - 1 Then myContacts(I) = myContacts(I + 1)
            Next
            If found Then
                ' Shifting then shrinking; e.g. "A", "B", "C" with "B" removed gives slot 1 "C"
                ' and leaves two entries.
                ReDim Preserve myContacts(myCount - 2)
                myCount -= 1
            End If
        End If

    End Sub

    Public Sub Update(ByVal contactID As String, ByVal contactName As String)

        If myCount = 0 Then Exit Sub

        For I As Integer = 0 To myCount - 1

            If myContacts(I).contactID = contactID Then

                myContacts(I).contactName = contactName
                Exit For

            End If

        Next

    End Sub

    ''' <summary>
    ''' Index must be from 0 to Count minus one; nothing here checks it, so other values raise from
    ''' the array access.
    ''' </summary>
    Public Function getContactName(ByVal index As Integer) As String
        Return myContacts(index).contactName
    End Function

    Public Function getContactID(ByVal index As Integer) As String
        Return myContacts(index).contactID
    End Function

End Class
