<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' The tests run the program's own forms in this process, under Xvfb, against the stand-ins: the
''' database and the web server that stubs/start.sh starts, and the simulator's file.
''' </summary>
<SetUpFixture>
Public Class Preparacion
    <OneTimeSetUp>
    Public Sub Preparar()
        ' Variables takes CarpetaEjecucion from the working folder the first time it is used, and
        ' Status reads the aircraft's index from the simulator the first time it is used.
        Environment.CurrentDirectory = TestContext.CurrentContext.TestDirectory
        ConfigOriginal = File.ReadAllText("config.txt")
        Simular("indice=150")
    End Sub
End Class

Public Module Ayudas
    Public ConfigOriginal As String
    ' The texts of the message boxes that Cerrador closed.
    Public Mensajes As New List(Of String)
    Private WithEvents Cerrador As New Windows.Forms.Timer With {.Interval = 100}

    ' A new start for the pilot usuario, whose reservation is reservasID usuario too: no open form,
    ' no status.txt, the flags as at start, the shipped config.txt with the pilot on line 0 and
    ' the announcement off, and no rows of that reservation.
    Public Sub Reiniciar(usuario As Integer)
        Dim abiertos As New List(Of Form)
        For Each f As Form In Application.OpenForms
            abiertos.Add(f)
        Next
        For Each f As Form In abiertos
            f.Dispose()
        Next
        File.Delete("status.txt")
        File.WriteAllText("config.txt", ConfigOriginal)
        EscribirConfig(0, "usuario=" & usuario)
        EscribirConfig(5, "audio=0")
        Embarque = "0" : Push = "0" : Rodando = "0" : Fin_retroceso = "0" : Despegue = "0" : Frustrada = "0"
        Crucero = "0" : Aprox = "0" : Aterrizando = "0" : Aterrizado = "0" : Descenso = "0"
        Salida = False : StatusVueloActivo = False : StatusP = Nothing : Vst = Nothing : RToma = 0
        IndiceAvion = 150 : MSL = "1" : Altitud = "35000"
        Mensajes.Clear()
        Cerrador.Start()
        For Each tabla In {"reservas", "pireps", "vuelo_eventos"}
            Sql("DELETE FROM " & tabla & " WHERE reservasID = @p0", usuario)
        Next
    End Sub

    Public Sub Reservar(usuario As Integer, origen As String, destino As String)
        Sql("INSERT INTO reservas (reservasID, userID, origen, destino, altitud) VALUES (@p0, @p0, @p1, @p2, 35000)", usuario, origen, destino)
    End Sub

    Public Function Sql(texto As String, ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Using adaptador As New MySqlDataAdapter(texto, LeerConfig(3))
            For i = 0 To valores.Length - 1
                adaptador.SelectCommand.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            adaptador.Fill(tabla)
        End Using
        Return tabla
    End Function

    ' The simulator's readings, as key=value lines.
    Public Sub Simular(ParamArray lecturas() As String)
        File.WriteAllLines("simulador.txt", lecturas)
    End Sub

    Public Function LineaStatus(linea As Integer) As String
        Return File.ReadAllLines("status.txt")(linea)
    End Function

    ' Lets the forms and their timers run until condicion holds, for ten seconds at the most.
    Public Sub Esperar(descripcion As String, condicion As Func(Of Boolean))
        Dim limite = Date.Now.AddSeconds(10)
        Do Until condicion() OrElse Date.Now > limite
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.That(condicion(), descripcion)
    End Sub

    ' A click on a control that has no PerformClick, such as a PictureBox.
    Public Sub Pulsar(control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' The landing and then the stop with engines off, from a status.txt at landing: Inicio goes on
    ' with the flight, keeps the landing rate and opens Fin.
    Public Function AbrirFin(usuario As Integer, destino As String, distancia As String, toma As Integer) As Fin
        Reservar(usuario, "LEMD", destino)
        File.WriteAllLines("status.txt", {"embarque=1", "push=1", "rodando=1", "finRetroceso=1", "despegue=1", "frustrada=0", "crucero=1", "aprox=1", "aterrizando=1", "aterrizado=0", "descenso=1", "rodando=1", "status=Aterrizando", "salida=1", "escala=0", "despegueEscala=0", "distancia=" & distancia})
        Simular("onground=1", "engines=1", "gs=60", "vs=" & toma)
        My.Forms.Inicio.Show()
        Esperar("landed", Function() Vst = "Aterrizado")
        Simular("onground=1", "engines=0", "gs=0", "fob=3100")
        Esperar("Fin opened", Function() Application.OpenForms("Fin") IsNot Nothing)
        Return My.Forms.Fin
    End Function

    ' Closes each message box that opens, and keeps its text.
    Private Sub Cerrador_Tick(sender As Object, e As EventArgs) Handles Cerrador.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                f.Close()
                Exit For
            End If
        Next
    End Sub
End Module
