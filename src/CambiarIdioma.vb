''' <summary>
''' Lets the user pick the interface language by clicking one of four images, each of which sets
''' Idioma to ES, EN, DE or FR, calls SetBandera and SetIdioma, saves the choice through
''' EscribirConfig and closes the form.
''' </summary>
Public Class CambiarIdioma

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Idioma = "ES"
        Call SetBandera()
        Call SetIdioma()
        ' The saved idioma= value matches the code just assigned to Idioma, so the applied and
        ' persisted settings agree.
        Call EscribirConfig(2, "idioma=ES")
        Me.Close()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Idioma = "EN"
        Call SetBandera()
        Call SetIdioma()
        Call EscribirConfig(2, "idioma=EN")
        Me.Close()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Idioma = "DE"
        Call SetBandera()
        Call SetIdioma()
        Call EscribirConfig(2, "idioma=DE")
        Me.Close()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Idioma = "FR"
        Call SetBandera()
        Call SetIdioma()
        Call EscribirConfig(2, "idioma=FR")
        Me.Close()
    End Sub

    Private Sub CambiarIdioma_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
