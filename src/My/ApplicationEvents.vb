Namespace My

    Partial Friend Class MyApplication

        ' PDFsharp finds no font by itself off Windows: it takes them from the machine's TrueType fonts.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            PdfSharp.Fonts.GlobalFontSettings.FontResolver = New FontResolver
        End Sub

    End Class

End Namespace
