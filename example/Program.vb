''' <summary>
''' Opens each device path given, as a caller of the library would, and reports failures
''' through IPADException.
''' </summary>
Module Program

    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)> _
    Private Function open(ByVal path As String, ByVal flags As Integer) As Integer
    End Function

    <Runtime.InteropServices.DllImport("libc", SetLastError:=True)> _
    Private Function close(ByVal fd As Integer) As Integer
    End Function

    Sub Main(ByVal args As String())
        If args.Length = 0 Then
            Console.WriteLine(IPADException.GenerateError("No device path given").Message)
        End If
        For Each path As String In args
            ' Flags 0 is O_RDONLY.
            Dim fd As Integer = open(path, 0)
            If fd < 0 Then
                Console.WriteLine(IPADException.GenerateWithWinError("Cannot open " & path).Message)
            Else
                close(fd)
                Console.WriteLine("Opened " & path)
            End If
        Next
    End Sub

End Module
