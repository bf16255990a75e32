Imports System.IO
Imports PdfSharp.Fonts

''' <summary>
''' PDFsharp finds no font by itself away from Windows. This serves the TrueType files under
''' /usr/share/fonts/truetype (Debian's fonts-liberation and fonts-dejavu-core), matched by file
''' name: "Liberation Sans" bold is LiberationSans-Bold.ttf. Windows names map to their
''' metric-compatible Liberation faces; an unknown family gets the fallback face.
''' </summary>
Public Class FontResolver
    Implements IFontResolver

    Const fontFolder As String = "/usr/share/fonts/truetype"

    ' face name (file name without .ttf, lower case) -> full path
    Private faces As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Private Shared ReadOnly familyAliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"arial", "liberationsans"},
        {"helvetica", "liberationsans"},
        {"tahoma", "dejavusans"},
        {"verdana", "dejavusans"},
        {"microsoftsansserif", "liberationsans"},
        {"timesnewroman", "liberationserif"},
        {"times", "liberationserif"},
        {"couriernew", "liberationmono"},
        {"courier", "liberationmono"}}

    Private Shared ReadOnly fallbackFamilies As String() = {"liberationsans", "dejavusans"}

    Public Sub New()
        If Directory.Exists(fontFolder) Then
            For Each f As String In Directory.GetFiles(fontFolder, "*.ttf", SearchOption.AllDirectories)
                Dim key As String = Path.GetFileNameWithoutExtension(f).ToLowerInvariant
                If Not faces.ContainsKey(key) Then faces.Add(key, f)
            Next
        End If
    End Sub

    Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Dim family As String = familyName.Replace(" ", "").ToLowerInvariant
        If familyAliases.ContainsKey(family) Then family = familyAliases(family)

        Dim info As FontResolverInfo = findFace(family, bold, italic)
        If info IsNot Nothing Then Return info
        For Each fallback As String In fallbackFamilies
            info = findFace(fallback, bold, italic)
            If info IsNot Nothing Then Return info
        Next
        ' Last resort: any face on the machine, with bold and italic simulated.
        For Each key As String In faces.Keys
            Return New FontResolverInfo(key, bold, italic)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Looks for the styled file of a family; where the family has no such face, its regular face
    ''' is used and PDFsharp simulates the style.
    ''' </summary>
    Private Function findFace(family As String, bold As Boolean, italic As Boolean) As FontResolverInfo
        Dim suffixes As String()
        If bold And italic Then
            suffixes = {"-bolditalic", "-boldoblique"}
        ElseIf bold Then
            suffixes = {"-bold"}
        ElseIf italic Then
            suffixes = {"-italic", "-oblique"}
        Else
            suffixes = {"-regular", ""}
        End If
        For Each s As String In suffixes
            If faces.ContainsKey(family & s) Then Return New FontResolverInfo(family & s)
        Next
        For Each s As String In {"-regular", ""}
            If faces.ContainsKey(family & s) Then Return New FontResolverInfo(family & s, bold, italic)
        Next
        Return Nothing
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
        If faces.ContainsKey(faceName) Then Return File.ReadAllBytes(faces(faceName))
        Return Nothing
    End Function

End Class
