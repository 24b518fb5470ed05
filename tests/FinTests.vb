''' <summary>
''' Fin as Inicio opens it at deboarding: the stored report, the report sent through Reportar, the
''' end of the flight and the deboarding announcement.
''' </summary>
Public Class FinTests

    Private Sub GuardarPirep(reservasID As Integer)
        ' The stored times are seconds, and the test expects each one shown as a date: takeoff
        ' under Salida, despegue under Despegue, aterrizaje under Aterrizaje and touchdown under
        ' Llegada. tiempo_vuelo is 95.
        Sql("INSERT INTO pireps (reservasID, distancia_recorrida, takeoff, despegue, touchdown, aterrizaje, tiempo_vuelo, combustible, FOB, consumido, toma, valoracion, saldo) VALUES (@p0, 123, 1700000000, 1700000600, 1700006000, 1700005700, 95, 5000, 1200, 3800, -180, 9, 250)", reservasID)
    End Sub

    <Test>
    Public Sub MuestraElPirepGuardadoConSusEventos()
        Reiniciar(9101)
        GuardarPirep(9101)
        Sql("INSERT INTO vuelo_eventos (reservasID, evento, valor) VALUES (@p0, 'Luces', 'OFF'), (@p0, 'Flaps', '30')", 9101)

        ' A stored pirep already exists here, so Fin shows it and does not ask for a report.
        Dim fin = AbrirFin(9101, "LFPG", "0", -200)

        ' despegue is 600 seconds after takeoff and shows ten minutes later. The 95 of
        ' tiempo_vuelo is expected as "01:35", that is, minutes written as hours and minutes.
        Assert.That({fin.LabelMillas.Text, fin.LabelSalida.Text, fin.LabelDespegue.Text, fin.LabelAterrizaje.Text, fin.LabelLlegada.Text, fin.LabelTiempo.Text},
                    [Is].EqualTo({"Millas: 123", "Salida : 14-11-2023 22:13:20", "Despegue: 14-11-2023 22:23:20", "Aterrizaje: 14-11-2023 23:48:20", "Llegada: 14-11-2023 23:53:20", "tiempo de vuelo: 01:35"}))
        Assert.That({fin.Label7.Text, fin.Label8.Text, fin.Label9.Text, fin.Label10.Text, fin.Label11.Text, fin.Label12.Text},
                    [Is].EqualTo({"Combustible: 5000", "FOB: 1200 Kg.", "Consumido: 3800 Kg.", "Toma: -180 f/m", "Valoración: 9", "Saldo: 250"}))
        Assert.That(fin.DataGridView1.Visible, [Is].True)
        Assert.That(fin.DataGridView1.Rows.Count, [Is].EqualTo(2))
        ' With a stored pirep, only the accept button shows. Mensajes stays empty because no error
        ' box opened.
        Assert.That({fin.Button1.Visible, fin.Button2.Visible}, [Is].EqualTo({True, False}))
        Assert.That(Mensajes, [Is].Empty)
    End Sub

    <Test>
    Public Sub SinEventosNoMuestraLaTabla()
        Reiniciar(9102)
        GuardarPirep(9102)

        Dim fin = AbrirFin(9102, "LFPG", "0", -200)

        Assert.That(fin.LabelMillas.Text, [Is].EqualTo("Millas: 123"))
        Assert.That(fin.DataGridView1.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub ReportarEnviaElPirepYLoMuestra()
        Reiniciar(9103)

        Dim fin = AbrirFin(9103, "LFPG", "12.6", -180)

        ' With no pirep stored, Fin raises one "ERROR" box, hides the report labels and offers
        ' Button2 to send it.
        Assert.That(Mensajes, [Is].EqualTo({"ERROR"}))
        Assert.That({fin.LabelMillas.Visible, fin.Button1.Visible, fin.Button2.Visible}, [Is].EqualTo({False, False, True}))

        fin.Button2.PerformClick()

        Dim pirep = Sql("SELECT toma, FOB, distancia_recorrida FROM pireps WHERE reservasID = @p0", 9103)
        ' The FOB of 3100 comes from the simulator's fob at deboarding, and toma comes from the vs
        ' at landing. The distance starts at 12.6, grows by 60/3600 on each landing tick and is
        ' expected back as 13.
        Assert.That(pirep.Rows(0).ItemArray, [Is].EqualTo({-180, 3100, 13}))
        Assert.That({fin.LabelMillas.Text, fin.Label10.Text}, [Is].EqualTo({"Millas: 13", "Toma: -180 f/m"}))
        Assert.That({fin.LabelMillas.Visible, fin.LabelSalida.Visible, fin.Button1.Visible, fin.Button2.Visible}, [Is].EqualTo({True, True, True, False}))
    End Sub

    <Test>
    Public Sub AceptarBorraStatusYTermina()
        Reiniciar(9104)
        GuardarPirep(9104)
        Dim fin = AbrirFin(9104, "LFPG", "0", -200)

        ' Accepting ends the flight: status.txt goes, so the next start of Inicio begins a new
        ' flight, and Fin is disposed.
        fin.Button1.PerformClick()

        Assert.That(File.Exists("status.txt"), [Is].False)
        Assert.That(fin.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub ElAnuncioDeDesembarqueSuenaEnElIdiomaDelDestino()
        Reiniciar(9105)
        GuardarPirep(9105)
        EscribirConfig(5, "audio=1")

        Dim fin = AbrirFin(9105, "EDDF", "0", -200)

        ' The player that My.Computer.Audio last started.
        Dim reproductor As Media.SoundPlayer = GetType(Devices.Audio).GetField("m_Player", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(My.Computer.Audio)
        ' EDDF starts with ED, which SetAudioIdioma maps to DE, so the file comes from the
        ' destination language's folder.
        Assert.That(reproductor.SoundLocation, [Does].EndWith("audio\DE\desembarque.wav"))
        Assert.That(fin.LabelMillas.Text, [Is].EqualTo("Millas: 123"))
    End Sub
End Class
