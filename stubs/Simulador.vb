''' <summary>
''' Stand-in for the flight simulator, which is a host program and is not rebuilt here. Every
''' reading is taken, at each call, from simulador.txt in the working folder: one key=value a line,
''' with the keys gs, onground, engines, landinglights, agl, vs, msl, indice and fob. A missing
''' file or key reads as 0, and as False for the Boolean readings, which are True only with "1".
''' </summary>
Module Simulador

    ' Ground speed, knots.
    Public Function getGS() As Double
        Return Lectura("gs")
    End Function

    Public Function getOnground() As Boolean
        Return Lectura("onground") = 1
    End Function

    Public Function engineON() As Boolean
        Return Lectura("engines") = 1
    End Function

    Public Function getlandinglights() As Boolean
        Return Lectura("landinglights") = 1
    End Function

    ' Height above ground, feet.
    Public Function getAGL() As Double
        Return Lectura("agl")
    End Function

    ' Vertical speed, feet per minute.
    Public Function getVS() As Double
        Return Lectura("vs")
    End Function

    ' Altitude above sea level, feet.
    Public Function getMSL() As Double
        Return Lectura("msl")
    End Function

    ' The aircraft's index: 50, 150 or 300.
    Public Function IndiceCombustible() As Integer
        Return Lectura("indice")
    End Function

    ' Fuel on board, kg.
    Public Function getFOB() As Double
        Return Lectura("fob")
    End Function

    Private Function Lectura(ByVal clave As String) As Double
        Dim archivo As String = CarpetaEjecucion & "simulador.txt"
        If Not IO.File.Exists(archivo) Then Return 0
        For Each linea As String In IO.File.ReadAllLines(archivo)
            If linea.StartsWith(clave & "=") Then Return Val(linea.Substring(clave.Length + 1))
        Next
        Return 0
    End Function

End Module
