''' <summary>
''' status.txt and config.txt hold one key=value a line. Lines are counted from 0.
''' </summary>
Module Funciones

    ''' <summary>
    ''' linea is the 0-based index into status.txt, and Escribir swaps that whole line, so texto
    ''' must carry its own key, as in "distancia=12.6".
    ''' </summary>
    Public Sub ModificarStatus(ByVal linea As Integer, ByVal texto As String)
        Escribir(CarpetaEjecucion & "status.txt", linea, texto)
    End Sub

    Public Function LeerStatus(ByVal linea As Integer) As String
        Return Leer(CarpetaEjecucion & "status.txt", linea)
    End Function

    Public Sub EscribirConfig(ByVal linea As Integer, ByVal texto As String)
        Escribir(CarpetaEjecucion & "config.txt", linea, texto)
    End Sub

    Public Function LeerConfig(ByVal linea As Integer) As String
        Return Leer(CarpetaEjecucion & "config.txt", linea)
    End Function

    Public Function LeerWeb(ByVal url As String) As String
        Using cliente As New Net.WebClient
            Return cliente.DownloadString(url)
        End Using
    End Function

    ''' <summary>
    ''' Math.Round rounds halves to even by default, so "2.5" with 0 decimales gives 2 and "3.5"
    ''' gives 4.
    ''' </summary>
    Public Function Redondeo(ByVal valor As String, ByVal decimales As Integer) As Double
        Return Math.Round(CDbl(valor), decimales)
    End Function

    ' The other lines are written back as they were.
    Private Sub Escribir(ByVal archivo As String, ByVal linea As Integer, ByVal texto As String)
        Dim lineas As String() = IO.File.ReadAllLines(archivo)
        ' A linea at or past the file's line count throws IndexOutOfRangeException before anything
        ' is written, so the file stays as it was.
        lineas(linea) = texto
        IO.File.WriteAllLines(archivo, lineas)
    End Sub

    ' The text after the first "=".
    Private Function Leer(ByVal archivo As String, ByVal linea As Integer) As String
        Dim texto As String = IO.File.ReadAllLines(archivo)(linea)
        ' With no "=", IndexOf gives -1 and the whole line comes back; for "a=b=c" the result is
        ' "b=c".
        Return texto.Substring(texto.IndexOf("=") + 1)
    End Function

End Module
