' Shows the end-of-flight summary for the current reservation. On load it sets the button
' captions, plays the disembark audio when configuration entry 5 is "1", and calls DataLoad.
' DataLoad asks the server whether a pirep exists for ReservasID. If it does, the form fills
' labels from the pireps row and a grid from vuelo_eventos; otherwise it shows only Button2.
' Button2 submits the report and then calls DataLoad again, and Button1 deletes status.txt and
' exits.
Imports MySql.Data.MySqlClient

Public Class Fin
    ''' <summary>
    ''' Holds the server's reply in DataLoad; Button2_Click declares its own local aux, which
    ''' shadows this field.
    ''' </summary>
    Private aux As String
    ''' <summary>
    ''' One connection is shared by both adapters in DataLoad.
    ''' </summary>
    Private connection As New MySqlConnection(cadenaConexion)

    Private Sub Fin_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Button1.Text = BotonAceptar
        Button2.Text = TomaBtn

        ' Audio plays only when this entry is exactly "1", and AudioDesembarque2 is set only in
        ' that case.
        Audio2 = LeerConfig(5)

        If Audio2 = "1" Then
            AudioDesembarque()
            AudioDesembarque2 = True

        End If

        DataLoad()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Kill(CarpetaEjecucion & "status.txt")
        Application.Exit()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim dist As String
        Dim aux As Integer

        ' Status entry 16 is rounded to zero decimals and stored as an Integer, so the query
        ' string carries a whole number.
        dist = LeerStatus(16)
        aux = Redondeo(dist, 0)
        dist = aux.ToString

        LeerWeb(Servidor & "Pirep.php?reservasID=" & ReservasID & "&toma=" & RToma.ToString & "&FOB=" & FOB & "&distanciaRecorrida=" & dist)

        ' Reloading lets the form switch to the summary view once the server reports the pirep.
        DataLoad()

    End Sub
    Private Sub DataLoad()

        aux = LeerWeb(Servidor & "CountPirep.php?reservasID=" & ReservasID)

        ' Only the exact reply "1" counts; "0", any other number, or an empty reply takes the
        ' error branch.
        If aux = "1" Then

            Button2.Visible = False
            LabelMillas.Visible = True
            LabelSalida.Visible = True
            Button1.Visible = True

            Try
                Dim data_adapter As New MySqlDataAdapter("SELECT distancia_recorrida,takeoff,despegue,touchdown,aterrizaje,tiempo_vuelo,combustible,FOB,consumido,toma,valoracion,saldo from pireps WHERE reservasID = @reservasID", connection)
                data_adapter.SelectCommand.Parameters.AddWithValue("@reservasID", ReservasID)
                Dim data_table As New DataTable
                data_adapter.Fill(data_table)

                ' Indexes follow the SELECT order, so column 3 is touchdown and column 4 is
                ' aterrizaje. If there is no row, Rows(0) throws and the Catch runs.
                LabelMillas.Text = "Millas: " & data_table.Rows(0)(0).ToString
                LabelSalida.Text = "Salida : " & UnixToDate(data_table.Rows(0)(1)).ToString
                LabelDespegue.Text = "Despegue: " & UnixToDate(data_table.Rows(0)(2)).ToString
                LabelAterrizaje.Text = "Aterrizaje: " & UnixToDate(data_table.Rows(0)(4)).ToString
                LabelLlegada.Text = "Llegada: " & UnixToDate(data_table.Rows(0)(3)).ToString

                Dim aux1 As Integer
                ' tiempo_vuelo is treated as minutes and turned into seconds, e.g. 95 gives 5700
                ' and then "01:35". Because only HH:mm is kept, 1500 minutes shows as "01:00".
                aux1 = CInt(data_table.Rows(0)(5)) * 60

                LabelTiempo.Text = "tiempo de vuelo: " + UnixToHour(aux1.ToString)
                Label7.Text = "Combustible: " & data_table.Rows(0)(6).ToString
                Label8.Text = "FOB: " & data_table.Rows(0)(7).ToString & " Kg."
                Label9.Text = "Consumido: " & data_table.Rows(0)(8).ToString & " Kg."
                Label10.Text = "Toma: " & data_table.Rows(0)(9).ToString & " f/m"
                Label11.Text = "Valoración: " & data_table.Rows(0)(10).ToString
                Label12.Text = "Saldo: " & data_table.Rows(0)(11).ToString


                Dim data_adapter1 As New MySqlDataAdapter("SELECT evento,valor from vuelo_eventos WHERE reservasID = @reservasID", connection)
                data_adapter1.SelectCommand.Parameters.AddWithValue("@reservasID", ReservasID)
                Dim data_table1 As New DataTable
                data_table1.Rows.Clear()
                data_adapter1.Fill(data_table1)

                ' The grid is shown only when the flight has recorded events.
                If data_table1.Rows.Count > 0 Then
                    DataGridView1.ClearSelection()
                    DataGridView1.Visible = True
                    DataGridView1.DataSource = data_table1

                    DataGridView1.ColumnHeadersVisible = False
                    DataGridView1.RowHeadersVisible = False
                    DataGridView1.AllowUserToAddRows = False
                    DataGridView1.AllowUserToDeleteRows = False
                    DataGridView1.ReadOnly = True

                    connection.Close()


                Else
                    DataGridView1.Visible = False

                End If


            Catch ex As Exception
                ' Any failure in either query or conversion lands here. Labels already filled keep
                ' their new text.
                MessageBox.Show("ERROR en base de datos")

            End Try

        Else

            LabelMillas.Visible = False
            LabelSalida.Visible = False
            Button1.Visible = False
            Button2.Visible = True

            MessageBox.Show("ERROR", "Pirep", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    ''' <summary>
    ''' Adds the seconds to 1970-01-01 and keeps only hours and minutes; the string is converted to
    ''' Double by AddSeconds.
    ''' </summary>
    Private Function UnixToHour(ByVal str As String)
        Dim fechaInicio As DateTime = New DateTime(1970, 1, 1, 0, 0, 0)

        Return fechaInicio.AddSeconds(str).ToString("HH:mm")

    End Function
    ''' <summary>
    ''' Receives the row value converted to String, so a DBNull column fails in the conversion and
    ''' reaches the caller's Catch.
    ''' </summary>
    Function UnixToDate(ByVal str As String)
        Dim FechaBase As DateTime = New DateTime(1970, 1, 1, 0, 0, 0)
        Return FechaBase.AddSeconds(str).ToString("dd-MM-yyyy HH:mm:ss")

    End Function
End Class
