''' <summary>
''' The stations of each zone (or ticket class, or suburban line) on a station form, kept by zone
''' name as the tree shows it. A lookup of an unknown name finds nothing, and AddStation starts
''' the zone, so a zone named only on the form still gathers its stations.
''' </summary>
Public Class QRZones

    Private myZones As New List(Of zoneType)

    Private Class zoneType
        Public zoneName As String
        Public stationIDs As New List(Of String)
        Public stationNames As New List(Of String)
    End Class

    ''' <summary>
    ''' Adds an empty zone and returns its name, "Zone N". N is the first number that no zone name
    ''' ends with, so a caller that shows it as "Class N" or "Line N" still gets a name of its own.
    ''' </summary>
    Public Function Add() As String
        Dim n As Integer = 1
        Do While numberInUse(n)
            n += 1
        Loop
        Dim newName As String = "Zone " & n.ToString
        Insert(newName)
        Return newName
    End Function

    Private Function numberInUse(ByVal n As Integer) As Boolean
        For Each z As zoneType In myZones
            If z.zoneName.EndsWith(" " & n.ToString) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Adds an empty zone under the given name, unless one of that name is held already.
    ''' </summary>
    Public Sub Insert(ByVal zoneName As String)
        If findZone(zoneName) Is Nothing Then
            Dim z As New zoneType
            z.zoneName = zoneName
            myZones.Add(z)
        End If
    End Sub

    Public Sub Remove(ByVal zoneName As String)
        Dim z As zoneType = findZone(zoneName)
        If Not z Is Nothing Then myZones.Remove(z)
    End Sub

    Public Sub RenameZone(ByVal oldName As String, ByVal newName As String)
        Dim z As zoneType = findZone(oldName)
        If Not z Is Nothing Then z.zoneName = newName
    End Sub

    Public Sub AddStation(ByVal zoneName As String, ByVal stationID As String, ByVal stationName As String)
        Insert(zoneName)
        Dim z As zoneType = findZone(zoneName)
        z.stationIDs.Add(stationID)
        z.stationNames.Add(stationName)
    End Sub

    Public Sub RemoveStation(ByVal zoneName As String, ByVal stationID As String)
        Dim z As zoneType = findZone(zoneName)
        If z Is Nothing Then Exit Sub
        Dim i As Integer = z.stationIDs.IndexOf(stationID)
        If i = -1 Then Exit Sub
        z.stationIDs.RemoveAt(i)
        z.stationNames.RemoveAt(i)
    End Sub

    Public Function StationCount(ByVal zoneName As String) As Integer
        Dim z As zoneType = findZone(zoneName)
        If z Is Nothing Then Return 0
        Return z.stationIDs.Count
    End Function

    ''' <summary>
    ''' The index runs from 0 to StationCount - 1.
    ''' </summary>
    Public Function GetStationID(ByVal zoneName As String, ByVal index As Integer) As String
        Dim z As zoneType = findZone(zoneName)
        If z Is Nothing Then Return ""
        Return z.stationIDs(index)
    End Function

    Public Function GetStationName(ByVal zoneName As String, ByVal index As Integer) As String
        Dim z As zoneType = findZone(zoneName)
        If z Is Nothing Then Return ""
        Return z.stationNames(index)
    End Function

    Private Function findZone(ByVal zoneName As String) As zoneType
        For Each z As zoneType In myZones
            If z.zoneName = zoneName Then Return z
        Next
        Return Nothing
    End Function

End Class
