Module mduCodes

    ''' <summary>
    ''' Copies the source file over the target in chunks, moving the progress bar from 0 to 100 % as
    ''' the bytes are written.
    ''' </summary>
    Public Sub Copy(ByVal source As String, ByVal target As String, ByVal progress As ProgressBar)
        progress.Minimum = 0
        progress.Maximum = 100
        progress.Value = 0

        Using input As New IO.FileStream(source, IO.FileMode.Open, IO.FileAccess.Read),
              output As New IO.FileStream(target, IO.FileMode.Create, IO.FileAccess.Write)
            Dim buffer(65535) As Byte
            Dim written As Long = 0
            Dim read As Integer = input.Read(buffer, 0, buffer.Length)
            Do While read > 0
                output.Write(buffer, 0, read)
                written += read
                progress.Value = CInt(written * 100 \ input.Length)
                progress.Refresh()
                read = input.Read(buffer, 0, buffer.Length)
            Loop
        End Using

        progress.Value = 100
    End Sub

End Module
