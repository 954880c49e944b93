' Stand-in for the CUE2POPS converter, an outside program that can't be had here.
' Called with a cue file's path, it writes <cue name>.VCD beside the cue: a 1 MiB header holding
' the track count and each track's start sector (Int32 values), then the bytes of the BIN the cue names.
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim cuePath As String = If(args.Length > 0, args(0), "")
        If Not File.Exists(cuePath) Then Return Fail("CUE file not found: " & cuePath)

        Dim binPath As String = Nothing
        Dim starts As New List(Of Integer)
        For Each line As String In File.ReadAllLines(cuePath)
            Dim m As Match = Regex.Match(line, "^\s*FILE\s+""?(.+?)""?\s+\S+\s*$", RegexOptions.IgnoreCase)
            If m.Success AndAlso binPath Is Nothing Then binPath = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(cuePath)), m.Groups(1).Value)
            ' INDEX 01 mm:ss:ff marks where a track starts; 75 frames (sectors) make a second.
            m = Regex.Match(line, "^\s*INDEX\s+01\s+(\d+):(\d+):(\d+)", RegexOptions.IgnoreCase)
            If m.Success Then starts.Add((CInt(m.Groups(1).Value) * 60 + CInt(m.Groups(2).Value)) * 75 + CInt(m.Groups(3).Value))
        Next
        If binPath Is Nothing OrElse Not File.Exists(binPath) Then Return Fail("No BIN file found for " & cuePath)
        If starts.Count = 0 Then Return Fail("No track found in " & cuePath)

        Dim header(1048575) As Byte
        BitConverter.GetBytes(starts.Count).CopyTo(header, 0)
        For i As Integer = 0 To starts.Count - 1
            BitConverter.GetBytes(starts(i)).CopyTo(header, 4 + 4 * i)
        Next
        Dim vcdPath As String = Path.ChangeExtension(cuePath, ".VCD")
        Using vcd As FileStream = File.Create(vcdPath), bin As FileStream = File.OpenRead(binPath)
            vcd.Write(header, 0, header.Length)
            bin.CopyTo(vcd)
        End Using
        Console.WriteLine("Wrote " & vcdPath)
        Return 0
    End Function

    Function Fail(ByVal message As String) As Integer
        Console.Error.WriteLine(message)
        Return 1
    End Function

End Module
