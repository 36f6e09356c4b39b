' A plain stand-in for the outside xextool.exe, which can't be had here. It does not read or
' change XEX data: it prints the bounding path, input and output it got, and copies the input
' file's bytes to the output file.
Module xextool

    'Takes the arguments as the Write button builds them: -a<bounding path> -o <output> <input>.
    Function Main(ByVal args As String()) As Integer
        Dim boundingPath As String = "", output As String = "", input As String = ""
        Dim i As Integer = 0
        While i < args.Length
            If args(i).StartsWith("-a") Then
                boundingPath = args(i).Substring(2)
            ElseIf args(i) = "-o" AndAlso i + 1 < args.Length Then
                i += 1
                output = args(i)
            Else
                input = args(i)
            End If
            i += 1
        End While

        Console.WriteLine("Bounding path: " & boundingPath)
        Console.WriteLine("Input: " & input)
        Console.WriteLine("Output: " & output)

        If input = "" Then
            Console.WriteLine("Error: no input file given")
            Return 1
        End If
        Dim data As Byte()
        Try
            data = IO.File.ReadAllBytes(input)
        Catch ex As Exception
            Console.WriteLine("Error: can't read the input file " & input & ": " & ex.Message)
            Return 1
        End Try
        IO.File.WriteAllBytes(output, data)
        Console.WriteLine("Wrote " & output & " (" & data.Length & " bytes)")
        Return 0
    End Function

End Module
