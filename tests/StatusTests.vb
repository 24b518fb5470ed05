''' <summary>
''' The rules of setStatus that a plain flight does not reach, and SetAudioIdioma's table.
''' </summary>
Public Class StatusTests

    Private Sub NuevoVuelo()
        Reiniciar(9201)
        ' Seventeen placeholder lines give every index setStatus writes, up to 16, a line to
        ' replace. A shorter file would make ModificarStatus throw.
        File.WriteAllLines("status.txt", Enumerable.Repeat("x=0", 17))
    End Sub

    Private Function Fase(ParamArray lecturas() As String) As String
        Simular(lecturas)
        ' setStatus is called directly, without the timer, so each call is exactly one evaluation
        ' of the readings.
        Return setStatus()
    End Function

    <Test>
    Public Sub DespegueFrustradoBajoCuarentaNudos()
        NuevoVuelo()
        Rodando = "1"

        Assert.That(Fase("gs=41", "onground=1", "engines=1"), [Is].EqualTo(StatusDespegue))
        ' Below 40 knots during a takeoff run, the run counts as rejected.
        Assert.That(Fase("gs=39", "onground=1", "engines=1"), [Is].EqualTo(StatusDespegueF))
        Assert.That({Despegue, LineaStatus(4)}, [Is].EqualTo({"0", "despegue=0"}))
    End Sub

    <Test>
    Public Sub TrasElFinDelRetrocesoNoVuelveElRetroceso()
        NuevoVuelo()
        Embarque = "1" : Push = "1"

        Assert.That(Fase("gs=0", "onground=1", "engines=1"), [Is].EqualTo(StatusFinRetroceso))
        ' Waiting with engines running, or stopping on the way to the runway, changes nothing.
        Assert.That(Fase("gs=0", "onground=1", "engines=1"), [Is].Empty)
        Assert.That(Fase("gs=15", "onground=1", "engines=1"), [Is].EqualTo(StatusRodando))
        Assert.That(Fase("gs=0", "onground=1", "engines=1"), [Is].Empty)
        Assert.That(LineaStatus(12), [Is].EqualTo("status=" & StatusRodando))
    End Sub

    <Test>
    Public Sub FrustradaYMotorYAlAire()
        NuevoVuelo()
        Salida = True : Crucero = "1" : Descenso = "1"

        Assert.That(Fase("agl=4000", "msl=4500"), [Is].EqualTo(StatusApp))
        ' Climbing above the approach height with a positive vertical speed counts as a missed
        ' approach and clears Aprox.
        Assert.That(Fase("agl=5200", "msl=5700", "vs=1500"), [Is].EqualTo(StatusAppF))
        Assert.That({Aprox, LineaStatus(7)}, [Is].EqualTo({"0", "aprox=0"}))

        Assert.That(Fase("agl=4000", "msl=4500", "vs=-700"), [Is].EqualTo(StatusApp))
        Assert.That(Fase("agl=300", "msl=800", "vs=-700"), [Is].EqualTo(StatusLand))
        ' A climb of 1500 ft/min at 400 ft is a go-around. It clears only Aterrizando, and Aprox
        ' stays 1.
        Assert.That(Fase("agl=400", "msl=900", "vs=1500"), [Is].EqualTo(StatusMotor))
        Assert.That({Aterrizando, Aprox, LineaStatus(8)}, [Is].EqualTo({"0", "1", "aterrizando=0"}))
    End Sub

    <Test>
    Public Sub CruceroPorMSLOPorAGL()
        NuevoVuelo()
        Salida = True

        MSL = "1"
        ' With MSL "1", cruise is judged by msl: 34500 reaches 35000 minus the margin of 500.
        Assert.That(Fase("agl=3000", "msl=34500"), [Is].EqualTo(StatusCrucero))
        Assert.That(LineaStatus(6), [Is].EqualTo("crucero=1"))

        Crucero = "0" : MSL = "0"
        ' Crucero is cleared so cruise can be reached again. With MSL "0", height is judged by
        ' agl, so 3000 is still the climb.
        Assert.That(Fase("agl=3000", "msl=34500"), [Is].EqualTo(StatusAscenso))
        Assert.That(Fase("agl=34500", "msl=36000"), [Is].EqualTo(StatusCrucero))
    End Sub

    <TestCase(50, 300, 500, 1000, 100)>
    <TestCase(150, 500, 700, 5000, 300)>
    <TestCase(300, 1000, 1200, 8000, 1000)>
    Public Sub UmbralesDeCadaAvion(indice As Integer, crucero As Integer, descenso As Integer, aproximacion As Integer, aterrizaje As Integer)
        NuevoVuelo()
        IndiceAvion = indice

        ' A single evaluation sets the four thresholds from IndiceAvion. The readings themselves
        ' do not matter here.
        Fase("onground=1")

        Assert.That({IndiceCrucero, IndiceDes, IndiceApp, IndiceLand}, [Is].EqualTo({crucero, descenso, aproximacion, aterrizaje}))
    End Sub

    <TestCase("LEMD", "EDDF", "ES", "DE")>
    <TestCase("GMMN", "OKBK", "FR", "arabe")>
    <TestCase("KJFK", "SBGR", "EN", "PR")>
    <TestCase("ZBAA", "EHAM", "chino", "holandes")>
    Public Sub IdiomaDelAnuncioPorOrigenYDestino(origen As String, destino As String, idiomaOrigen As String, idiomaDestino As String)
        ' Only the first two letters of each airport decide the language, so the test sets the
        ' prefixes that Inicio_Load would set.
        IAOrPre = origen.Substring(0, 2)
        IADesPre = destino.Substring(0, 2)

        SetAudioIdioma()

        Assert.That({IAOr, IADes}, [Is].EqualTo({idiomaOrigen, idiomaDestino}))
    End Sub
End Class
