''' <summary>
''' Inicio as the program opens it (My.Forms.Inicio): the start, the language change, the flight
''' followed through the simulator, and the flight that goes on from status.txt.
''' </summary>
Public Class InicioTests

    ' The simulator's readings, until Inicio shows the phase texto and keeps it in status.txt.
    Private Sub Fase(inicio As Inicio, texto As String, ParamArray lecturas() As String)
        Simular(lecturas)
        Esperar(texto, Function() inicio.Label1.Text = texto AndAlso LineaStatus(12) = "status=" & texto)
    End Sub

    <Test>
    Public Sub UnaReservaArrancaEnElIdiomaGuardado()
        Reiniciar(9001)
        EscribirConfig(2, "idioma=DE")
        Reservar(9001, "EDDF", "LPPT")

        Dim inicio = My.Forms.Inicio
        inicio.Show()

        Assert.That(BotonAceptar, [Is].EqualTo("Akzeptieren"))
        Assert.That(inicio.PictureBox1.Image.Size, [Is].EqualTo(My.Resources.DE.Size))
        Assert.That({ReservasID, Origen, Destino, Altitud}, [Is].EqualTo({"9001", "EDDF", "LPPT", "35000"}))
        ' Only the first two letters of each airport decide the language: ED gives DE and LP gives
        ' PR.
        Assert.That({IAOr, IADes}, [Is].EqualTo({"DE", "PR"}))
        Assert.That(File.ReadAllLines("status.txt"), [Is].EqualTo({"embarque=0", "push=0", "rodando=0", "finRetroceso=0", "despegue=0", "frustrada=0", "crucero=0", "aprox=0", "aterrizando=0", "aterrizado=0", "descenso=0", "rodando=0", "status=", "salida=0", "escala=0", "despegueEscala=0", "distancia=0"}))
        ' The database account comes from config.txt alone: the program's own strings hold none.
        Dim programa = File.ReadAllBytes(GetType(Inicio).Assembly.Location).Where(Function(b) b <> 0).ToArray()
        ' Dropping the zero bytes lets strings stored as UTF-16 in the assembly match as plain
        ' ASCII.
        Assert.That(Text.Encoding.ASCII.GetString(programa).Contains("password="), [Is].False, "an account in the program")
    End Sub

    <Test>
    Public Sub SinReservaAvisaYTermina()
        Reiniciar(9002)

        Dim inicio = My.Forms.Inicio
        inicio.Show()
        ' Application.Exit closes the forms, so the wait ends once Inicio is no longer visible.
        Esperar("the program ended", Function() Not inicio.Visible)

        Assert.That(Mensajes, [Is].EqualTo({"No existe reserva"}))
        ' The load returns before the status block when there is no reservation, so no status.txt
        ' is created.
        Assert.That(File.Exists("status.txt"), [Is].False)
    End Sub

    <Test>
    Public Sub LaBanderaCambiaElIdioma()
        Reiniciar(9003)
        Reservar(9003, "LEMD", "LEBL")
        Dim inicio = My.Forms.Inicio
        inicio.Show()

        Pulsar(inicio.PictureBox1)
        Dim cambiar = My.Forms.CambiarIdioma
        Assert.That(cambiar.Visible, "CambiarIdioma opened")
        ' PictureBox2 is the English choice. It writes idioma to config.txt, updates the texts and
        ' the flag of Inicio, and disposes CambiarIdioma.
        Pulsar(cambiar.PictureBox2)

        Assert.That(cambiar.IsDisposed, "CambiarIdioma closed")
        Assert.That({Idioma, StatusEmbarque, NoReservaMensaje}, [Is].EqualTo({"EN", "boarding", "There is no reservation"}))
        Assert.That(inicio.PictureBox1.Image.Size, [Is].EqualTo(My.Resources.EN.Size))
        Assert.That(LeerConfig(2), [Is].EqualTo("EN"))

        ' The next start comes up in English.
        inicio.Dispose()
        ' Idioma is set back to Spanish first, so the next assert can only pass if the new Inicio
        ' reads the language again from config.txt.
        Idioma = "ES" : SetIdioma()
        My.Forms.Inicio.Show()
        Assert.That(BotonAceptar, [Is].EqualTo("Accept"))
    End Sub

    <Test>
    Public Sub UnVueloDeEmbarqueADesembarque()
        Reiniciar(9004)
        Reservar(9004, "LEMD", "LFPG")
        ' The first tick after Show must already see the aircraft on the ground.
        Simular("onground=1")
        Dim inicio = My.Forms.Inicio
        inicio.Show()
        Dim empiezo = Date.Now

        Fase(inicio, StatusEmbarque, "gs=0", "onground=1", "engines=0")
        Fase(inicio, StatusRetroceso, "gs=3", "onground=1", "engines=0")
        Simular("gs=0", "onground=1", "engines=1")
        Esperar("end of pushback", Function() LineaStatus(3) = "finRetroceso=1")
        Fase(inicio, StatusRodando, "gs=15", "onground=1", "engines=1")
        Fase(inicio, StatusEntrando, "gs=15", "onground=1", "engines=1", "landinglights=1")
        Fase(inicio, StatusDespegue, "gs=120", "onground=1", "engines=1", "landinglights=1")
        Fase(inicio, StatusSalida, "gs=160", "onground=0", "engines=1", "agl=500", "msl=2500")
        Fase(inicio, StatusAscenso, "gs=250", "onground=0", "engines=1", "agl=3000", "msl=5000")
        Fase(inicio, StatusCrucero, "gs=450", "onground=0", "engines=1", "agl=34000", "msl=34600")
        Fase(inicio, StatusDescenso, "gs=400", "onground=0", "engines=1", "agl=29000", "msl=30000")
        Fase(inicio, StatusApp, "gs=200", "onground=0", "engines=1", "agl=4000", "msl=4500")
        Fase(inicio, StatusLand, "gs=140", "onground=0", "engines=1", "agl=200", "msl=700", "vs=-700")
        Fase(inicio, StatusAterrizado, "gs=130", "onground=1", "engines=1", "msl=500", "vs=-250")
        ' The landing rate is the one of the touchdown, not of the roll after it.
        Simular("gs=130", "onground=1", "engines=1", "msl=500", "vs=-50")
        ' distancia changes on every tick while gs is 130, so a change proves that a tick ran with
        ' vs=-50. RToma stays -250 because it is set only while it is 0.
        Dim antes = LineaStatus(16)
        Esperar("a tick of the landing roll", Function() LineaStatus(16) <> antes)
        Fase(inicio, StatusRpuerta, "gs=20", "onground=1", "engines=1", "msl=500", "vs=0")
        Fase(inicio, StatusDes, "gs=0", "onground=1", "engines=0", "msl=500", "fob=4321")
        Esperar("Fin opened", Function() Application.OpenForms("Fin") IsNot Nothing)

        Assert.That(File.ReadAllLines("status.txt").Take(12), [Is].EqualTo({"embarque=1", "push=1", "rodando=1", "finRetroceso=1", "despegue=1", "frustrada=0", "crucero=1", "aprox=1", "aterrizando=1", "aterrizado=1", "descenso=1", "rodando=1"}))
        Assert.That(LineaStatus(13), [Is].EqualTo("salida=1"))
        ' FOB is read once, at deboarding, from the simulator's 4321.
        Assert.That({RToma.ToString, FOB}, [Is].EqualTo({"-250", "4321"}))
        Assert.That(inicio.Timer1.Enabled, [Is].False)
        ' Each phase took a tick at least, at no more than 450 knots.
        Dim distancia As Double = CDbl(LineaStatus(16).Substring(10))
        Assert.That(LineaStatus(16), [Is].EqualTo("distancia=" & DistanciaRecorrida))
        ' The 1903 is the sum of the speeds of every Fase step,
        ' 0+3+15+15+120+160+250+450+400+200+140+130+20+0. Each step took at least one tick of a
        ' second at its speed. The top bound is 450 knots for the whole time the flight took. The
        ' small margin absorbs floating-point rounding.
        Assert.That(distancia, [Is].InRange(1903 / 3600 - 0.000001, 450 * (Date.Now - empiezo).TotalSeconds / 3600))
    End Sub

    <Test>
    Public Sub UnVueloSinCerrarSigueDondeQuedo()
        Reiniciar(9005)
        Reservar(9005, "LEMD", "LFPG")
        ' A status.txt left in cruise makes Inicio read every flag back and skip writing a fresh
        ' file.
        File.WriteAllLines("status.txt", {"embarque=1", "push=1", "rodando=1", "finRetroceso=1", "despegue=1", "frustrada=0", "crucero=1", "aprox=0", "aterrizando=0", "aterrizado=0", "descenso=0", "rodando=1", "status=Crucero", "salida=1", "escala=0", "despegueEscala=0", "distancia=100.5"})
        ' Between descent (34300) and cruise (34500) no phase matches: the last status goes on.
        Simular("gs=0", "onground=0", "engines=1", "agl=33000", "msl=34400")
        ' The limits come from the altitude of 35000 minus the index 150's cruise margin of 500,
        ' giving 34500, and its descent margin of 700, giving 34300.
        Dim inicio = My.Forms.Inicio
        inicio.Show()

        Esperar("the last status goes on", Function() inicio.Label1.Text = "Crucero")
        ' At gs=0 each tick adds nothing, so the stored 100.5 stays and proves that the distance
        ' was read back.
        Assert.That({LineaStatus(12), LineaStatus(16)}, [Is].EqualTo({"status=Crucero", "distancia=100.5"}))
        Assert.That(Salida, [Is].True)

        Simular("gs=360", "onground=0", "engines=1", "agl=29000", "msl=30000")
        Esperar("descent after cruise", Function() inicio.Label1.Text = StatusDescenso)
        ' At 360 knots each tick adds 0.1, so the distance stays under 101 while fewer than five
        ' ticks have run.
        Assert.That(CDbl(LineaStatus(16).Substring(10)), [Is].GreaterThan(100.5).And.LessThan(101))
    End Sub
End Class
