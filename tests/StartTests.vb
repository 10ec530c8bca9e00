''' <summary>
''' Starts the built program under mono as its own process, passes only if it is still running after
''' five seconds, then kills it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub OProgramaAbreEContinuaAberto()
        Dim exe = GetType(compactaArquivos.Form1).Assembly.Location
        Using programa = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                Assert.False(programa.WaitForExit(5000))
            Finally
                If Not programa.HasExited Then programa.Kill()
            End Try
        End Using
    End Sub

End Class
