Imports System.Drawing.Text
Imports System.IO

''' <summary>
''' The program's Persian font (Nazli, regular and bold, from Fonts beside the program), loaded once.
''' </summary>
Public Class CustomFont
    Private Shared fonts As PrivateFontCollection

    Public Shared Function GetInstance(size As Single, style As FontStyle) As Font
        If fonts Is Nothing Then
            fonts = New PrivateFontCollection()
            fonts.AddFontFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Fonts", "nazli.ttf"))
            fonts.AddFontFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Fonts", "nazlib.ttf"))
        End If
        ' Made by the family's name: Mono's libgdiplus cannot measure a font made from a private
        ' collection's family, and finds the same family installed (fonts-farsiweb).
        Return New Font(fonts.Families(0).Name, size, style)
    End Function
End Class
