''' <summary>
''' Holds touch-screen labels in the order they are added, so a label's position matches the row of
''' the button array beside it.
''' </summary>
Public Class LabelArray
    Inherits CollectionBase

    Public Sub Add(ByVal myLabel As Label)

        ' Labels take no click action, so unlike ButtonArray there is no type to pass.
        Me.List.Add(myLabel)

    End Sub

    ''' <summary>
    ''' The cast assumes only Labels are stored, which Add ensures.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Label
        Get
            Return CType(Me.List.Item(Index), Label)
        End Get
    End Property

End Class
