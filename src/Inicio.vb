''' <summary>
''' The main window. It loads the pilot's reservation, follows the flight each second through
''' setStatus and opens Fin at deboarding.
''' </summary>
Public Class Inicio

    Private Sub Inicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UserID = LeerConfig(0)
        Servidor = LeerConfig(1)
        Idioma = LeerConfig(2)
        cadenaConexion = LeerConfig(3)
        MSL = LeerConfig(4)
        Call SetIdioma()
        Call SetBandera()

        Dim connection As New MySqlConnection(cadenaConexion)
        Dim data_adapter As New MySqlDataAdapter("SELECT reservasID,origen,destino,altitud from reservas WHERE userID = @userID", connection)
        data_adapter.SelectCommand.Parameters.AddWithValue("@userID", UserID)
        Dim data_table As New DataTable
        data_adapter.Fill(data_table)

        If data_table.Rows.Count = 0 Then
            MessageBox.Show(NoReservaMensaje)
            Application.Exit()
            Return
        End If

        ReservasID = data_table.Rows(0)(0).ToString
        Origen = data_table.Rows(0)(1).ToString
        Destino = data_table.Rows(0)(2).ToString
        Altitud = data_table.Rows(0)(3).ToString
        IAOrPre = Origen.Substring(0, 2)
        IADesPre = Destino.Substring(0, 2)
        Call SetAudioIdioma()

        ' status.txt is still there when Fin did not close the last flight: it goes on from there.
        If IO.File.Exists(CarpetaEjecucion & "status.txt") Then
            Embarque = LeerStatus(0)
            Push = LeerStatus(1)
            Rodando = LeerStatus(2)
            Fin_retroceso = LeerStatus(3)
            Despegue = LeerStatus(4)
            Frustrada = LeerStatus(5)
            Crucero = LeerStatus(6)
            Aprox = LeerStatus(7)
            Aterrizando = LeerStatus(8)
            Aterrizado = LeerStatus(9)
            Descenso = LeerStatus(10)
            StatusP = LeerStatus(12)
            Salida = LeerStatus(13) = "1"
            DistanciaRecorrida = LeerStatus(16)
            StatusVueloActivo = True
        Else
            IO.File.WriteAllLines(CarpetaEjecucion & "status.txt", {"embarque=0", "push=0", "rodando=0", "finRetroceso=0", "despegue=0", "frustrada=0", "crucero=0", "aprox=0", "aterrizando=0", "aterrizado=0", "descenso=0", "rodando=0", "status=", "salida=0", "escala=0", "despegueEscala=0", "distancia=0"})
            DistanciaRecorrida = "0"
        End If

        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim texto As String = setStatus()
        If texto <> "" Then Label1.Text = texto

        ' Ground speed in knots over one second, in nautical miles.
        DistanciaRecorrida = CDbl(DistanciaRecorrida) + getGS() / 3600
        ModificarStatus(16, "distancia=" & DistanciaRecorrida)

        ' The landing rate is the vertical speed at the first tick of the landed phase.
        If Vst = "Aterrizado" And RToma = 0 Then RToma = getVS()

        If Vst = "Desembarque" Then
            FOB = getFOB()
            Timer1.Stop()
            Fin.Show()
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        CambiarIdioma.Show()
    End Sub
End Class
