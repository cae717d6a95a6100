' Stand-in for Internet Explorer, which ProjectExplorer's More starts by its Windows path
' "C:\Program Files\Internet Explorer\Iexplore.exe" for a URL line and for a .ZIP attachment. It
' shows in a window what it was asked to open: the address as given, or a file's path and, for a
' ZIP archive, the names and sizes of its entries. Built into bin/ as Iexplore.exe; under Mono with
' MONO_IOMAP=all that path is "/Program Files/Internet Explorer/Iexplore.exe" (see README).
Module InternetExplorer

    Sub Main(ByVal Args As String())
        Dim Target As String = String.Join(" ", Args)
        Dim Shown As String = Target
        If IO.File.Exists(Target) Then
            Shown = "File: " & Target
            If IO.Path.GetExtension(Target).ToUpperInvariant = ".ZIP" Then
                Using Archive As New IO.Compression.ZipArchive(IO.File.OpenRead(Target))
                    For Each Entry As IO.Compression.ZipArchiveEntry In Archive.Entries
                        Shown &= vbCrLf & Entry.FullName & "    " & Entry.Length & " bytes"
                    Next
                End Using
            End If
        End If
        Dim Window As New Form With {.Text = Target & " - Internet Explorer stand-in", .Width = 640, .Height = 320}
        Window.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Text = Shown})
        Application.Run(Window)
    End Sub

End Module
