' Writes the Win32 .res file that App.vbproj hands to the compiler: the compiled page's string resource
' (type &HEBB, name 101, language 0) from the readable text of its markup. StringResource <text> <res>
Module StringResource
    Sub Main(args As String())
        Dim data = IO.File.ReadAllBytes(args(0))
        Using writer As New IO.BinaryWriter(IO.File.Create(args(1)))
            ' Each entry's header: data size, header size, type and name (&HFFFF, then the number),
            ' data version, memory flags and language, version, characteristics. An empty entry comes first.
            For Each word In {0, 32, &HFFFF, &HFFFF, 0, 0, 0, 0, data.Length, 32, &HEBBFFFF, &H65FFFF, 0, 0, 0, 0}
                writer.Write(word)
            Next
            writer.Write(data)
        End Using
    End Sub
End Module
