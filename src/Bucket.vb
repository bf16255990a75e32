''' <summary>
''' Every lookup by name stops at the first match, so names are kept distinct by Add.
''' </summary>
Public Class Bucket

    'This object is generic and manages an unknown list of related objects, each of which has characteristics of text and value.
    'The addition begins with a new object with a default text e.g. New Bucket and a blank value. Users can add more objects
    ' by specifying further text none of which match existing list items.

    Private myBuckets() As bucketStruct
    Private myCount As Integer

    Private Structure bucketStruct
        Public myBucketContainer As BucketContainer
        Public bucketName As String
    End Structure

    Public ReadOnly Property Count() As Integer
        Get
            Return myCount
        End Get
    End Property

    ''' <summary>
    ''' Returns the name given to the new, empty bucket. The first free name in the order "New
    ''' Bucket", "New Bucket 2", "New Bucket 3" is used, so with "New Bucket" and "New Bucket 2"
    ''' present the result is "New Bucket 3"; "New Bucket 1" is never produced.
    ''' </summary>
    Public Function Add() As String

        Dim suggestedName As String = ""

        If myCount = 0 Then
            suggestedName = "New Bucket"
        Else

            'Work out a new default name - one that does not already exist.
            Dim found As Boolean = False
            For I As Integer = 1 To System.Int32.MaxValue

                Dim newName As String = ""

                If I = 1 Then
                    newName = "New Bucket"
                Else
                    newName = "New Bucket " & I.ToString
                End If

                For J As Integer = 0 To myCount - 1
                    If myBuckets(J).bucketName = newName Then
                        found = True
                        Exit For
                    End If
                Next

                If Not found Then
                    suggestedName = newName
                    Exit For
                Else
                    ' Reset for the next candidate name, or one clash would reject every later
                    ' name.
                    found = False
                End If

            Next

        End If

        Add = suggestedName

        'Create a new bucket object in the myBuckets array.
        ReDim Preserve myBuckets(myCount)
        myBuckets(myCount).myBucketContainer = New BucketContainer
        myBuckets(myCount).bucketName = suggestedName
        myCount += 1

    End Function

    ''' <summary>
    ''' Only the first bucket named oldName changes. An unknown name does nothing.
    ''' </summary>
    Public Sub RenameBucket(ByVal oldName As String, ByVal newName As String)

        'Renames a bucket.

        If myCount = 0 Then Exit Sub

        'Find the bucket in the container list and update its name with the new one
        'supplied by the user.

        For I As Integer = 0 To myCount - 1

            If myBuckets(I).bucketName = oldName Then

                myBuckets(I).bucketName = newName
                Exit For

            End If

        Next

    End Sub

    ''' <summary>
    ''' Applies to every bucket holding the ID, unlike RemoveContact, which touches one bucket.
    ''' </summary>
    Public Sub UpdateContact(ByVal contactID As String, ByVal contactName As String)

        If myCount = 0 Then Exit Sub

        'Update a contact in all the buckets.

        For I As Integer = 0 To myCount - 1

            myBuckets(I).myBucketContainer.Update(contactID, contactName)

        Next

    End Sub

    Public Sub DeleteContact(ByVal contactID As String)

        If myCount = 0 Then Exit Sub

        'Delete a contact from all the bucketContainers.

        For I As Integer = 0 To myCount - 1

            myBuckets(I).myBucketContainer.Remove(contactID)

        Next

    End Sub

    Public Sub RemoveContact(ByVal bucketName As String, ByVal contactID As String)

        If myCount = 0 Then Exit Sub

        'Remove a contact from the given bucket's bucketContainer.

        For I As Integer = 0 To myCount - 1

            If myBuckets(I).bucketName = bucketName Then
                myBuckets(I).myBucketContainer.Remove(contactID)
                Exit For
            End If

        Next

    End Sub

    Public Function ContactCount(ByVal bucketName As String) As Integer

        Dim result As Integer = 0

        If myCount = 0 Then Return result

        'How many contacts are there in the given bucket?

        For I As Integer = 0 To myCount - 1

            If myBuckets(I).bucketName = bucketName Then
                result = myBuckets(I).myBucketContainer.Count
                Exit For
            End If

        Next

        Return result

    End Function

    ''' <summary>
    ''' The index is passed on unchecked, so it must be within that bucket's ContactCount. An
    ''' unknown bucket name gives "".
    ''' </summary>
    Public Function GetContactID(ByVal bucketName As String, ByVal index As Integer) As String

        Dim result As String = ""

        If myCount = 0 Then Return result

        For I As Integer = 0 To myCount - 1

            If myBuckets(I).bucketName = bucketName Then
                result = myBuckets(I).myBucketContainer.getContactID(index)
                Exit For
            End If

        Next

        Return result

    End Function

    Public Function GetContactName(ByVal bucketName As String, ByVal index As Integer) As String

        Dim result As String = ""

        If myCount = 0 Then Return result

        For I As Integer = 0 To myCount - 1

            If myBuckets(I).bucketName = bucketName Then
                result = myBuckets(I).myBucketContainer.getContactName(index)
                Exit For
            End If

        Next

        Return result

    End Function

    Public Sub Remove(ByVal bucketName As String)

        'Removes an entire bucket.

        If myCount = 0 Then Exit Sub

        If myCount = 1 Then
            If myBuckets(0).bucketName = bucketName Then
                myBuckets(0).myBucketContainer = Nothing
                myBuckets = Nothing
                myCount = 0
            End If
        Else
            Dim found As Boolean = False
            For I As Integer = 0 To myCount - 1
                If myBuckets(I).bucketName = bucketName Then found = True
                If found And I <> myCount - 1 Then myBuckets(I) = myBuckets(I + 1)
            Next
            If found Then
                ' bucketStruct is a structure, so clearing the last slot does not affect the copy
                ' moved into the slot before it.
                myBuckets(myCount - 1).myBucketContainer = Nothing
                ReDim Preserve myBuckets(myCount - 2)
                myCount -= 1
            End If
        End If

    End Sub

    Public Function GetBucketName(ByVal index As Integer) As String

        Dim result As String = ""

        If myCount = 0 Then Return result

        ' Returns "" for an index past the last bucket.
        If index < myCount Then result = myBuckets(index).bucketName

        Return result

    End Function

    Public Sub AddContact(ByVal bucketName As String, ByVal contactID As String, ByVal contactName As String)

        'Adds a contact to the given bucket's bucketContainer.

        If myCount = 0 Then Exit Sub

        For I As Integer = 0 To myCount - 1

            If myBuckets(I).bucketName = bucketName Then
                myBuckets(I).myBucketContainer.Add(contactID, contactName)
                Exit For
            End If

        Next

    End Sub

End Class
