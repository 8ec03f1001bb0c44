''' <summary>
''' The program as its users start it: Cadastro.exe opens its window.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub CadastroOpensTheWindowCadastroDeClientes()
        Guarda()
        ' Runs the built Cadastro.exe under mono; the quotes keep a path with spaces as one
        ' argument.
        Dim programa As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Cadastro.exe") & """") With {.UseShellExecute = False})
        Try
            Dim aberta As Boolean = False
            ' Polls up to 60 times at 500 ms, about 30 seconds, listing the X windows with
            ' xwininfo until the title shows up or the program exits.
            For tentativa As Integer = 1 To 60
                Threading.Thread.Sleep(500)
                Dim janelas As Process = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                aberta = janelas.StandardOutput.ReadToEnd().Contains("""Cadastro de Clientes""")
                If aberta OrElse programa.HasExited Then Exit For
            Next
            Assert.True(aberta)
            Assert.False(programa.HasExited)
        Finally
            ' Kills the program if it still runs, so its window does not outlive the test.
            If Not programa.HasExited Then programa.Kill()
        End Try
    End Sub

End Class
