' Tracks a flight's phase from boarding to deboarding by comparing simulator readings (ground
' speed, on-ground state, engines, landing lights, AGL or MSL altitude, vertical speed) with
' progress flags kept in module fields. Each call to setStatus runs every phase test in a fixed
' order. A matching test updates its flags, reports them through ModificarStatus as an index plus
' "key=value" text, and sets Vst and the message, so the last matching test in a call wins. Flags
' that have been set gate later phases, so repeated calls step through the sequence over time.
Option Explicit On


Module Status
    Private _Embarque As String = "0"

    Private _Push As String = "0"


    Private _Rodando As String = "0"

    Private _valor As String = ""


    Private _Fin_retroceso As String = "0"

    Private _Despegue As String = "0"

    Private _Frustrada As String = "0"

    ''' <summary>
    ''' Read once from getMSL when the module is first initialised; setStatus never refreshes it.
    ''' </summary>
    Private _AltitudINT As Integer = getMSL()
    Private _Crucero As String = "0"
    ''' <summary>
    ''' Evaluated once at module initialisation. setStatus maps only the values 50, 150 and 300 to
    ''' threshold sets.
    ''' </summary>
    Private _IndiceAvion As Integer = IndiceCombustible()
    ''' <summary>
    ''' The four thresholds start at 0 and are filled by setStatus from IndiceAvion. If IndiceAvion
    ''' matches no set they stay 0, so cruise needs the full target altitude and approach needs AGL
    ''' at or below 0.
    ''' </summary>
    Private _IndiceApp As Integer
    Private _IndiceDes As Integer
    Private _IndiceLand As Integer
    Private _IndiceCrucero As Integer
    Private _Aprox As String = "0"
    Private _Aterrizando As String = "0"
    Private _Aterrizado As String = "0"
    Private _Escala As String = "0"
    Private _DespegueEscala As String = "0"
    Private _Descenso As String = "0"
    ''' <summary>
    ''' Has no initializer, so it starts as Nothing rather than "0".
    ''' </summary>
    Private _StatusRecupera As String

    ''' <summary>
    ''' Returns one of three things: the message of the last test that matched in this call, StatusP
    ''' when StatusVueloActivo is still True at the end, or an empty string when neither applies.
    ''' One call makes only the transitions whose conditions all hold at that moment.
    ''' </summary>
    Public Function setStatus()
        Dim _Msg As String = ""

        ' Stationary on the ground before departure with no boarding or taxi recorded counts as
        ' boarding.
        If Salida = False And getGS() = 0 And getOnground() = True And Embarque = "0" And Rodando = "0" Then


            _Msg = StatusEmbarque
            Vst = "Embarque"

            ModificarStatus(12, "status=" & _Msg)
            StatusVueloActivo = False


        End If
        ' Ground movement with engines off counts as pushback. It marks boarding done as well, so
        ' the boarding test above stops matching.
        If engineON() = False And getGS() > 0 And getOnground() = True And Salida = False Then
            _Msg = StatusRetroceso

            ModificarStatus(12, "status=" & _Msg)
            Push = "1"
            ModificarStatus(1, "push=1")
            Embarque = "1"
            ModificarStatus(0, "embarque=1")
            Vst = "Retroceso"

            StatusVueloActivo = False

        End If

        ' Engines started during the pushback, until its end is recorded.
        If engineON() = True And Push = "1" And getGS() >= 0 And getOnground() = True And Salida = False And Fin_retroceso = "0" Then
            _Msg = StatusRetroceso

            ModificarStatus(12, "status=" & _Msg)
            Vst = "Retroceso"

            StatusVueloActivo = False

        End If

        ' Ground speed back to 0 with engines on ends the pushback. Fin_retroceso "1" then
        ' disables this test and the previous one. The taxi test below needs GS above 0, so taxi
        ' starts on a later call.
        If Push = "1" And engineON() = True And getGS() = 0 And getOnground() = True And Salida = False And Fin_retroceso = "0" Then
            _Msg = StatusFinRetroceso

            ModificarStatus(12, "status=" & _Msg)
            Fin_retroceso = "1"
            ModificarStatus(3, "finRetroceso=1")
            Vst = "Fin retroceso"
            StatusVueloActivo = False

        End If

        ' Taxi after a completed pushback is reported under both index 2 and index 11.
        If (Embarque = "1" And Push = "1" And Fin_retroceso = "1") And engineON() = True And getGS() > 0 And getOnground() = True And Salida = False Then
            _Msg = StatusRodando

            ModificarStatus(12, "status=" & _Msg)
            Rodando = "1"
            ModificarStatus(2, "rodando=1")
            ModificarStatus(11, "rodando=1")
            Vst = "Rodando"
            StatusVueloActivo = False

        End If
        ' Taxi without a pushback sets Rodando in memory only; unlike the pushback path, no
        ' ModificarStatus call is made for it.
        If Push = "0" And engineON() = True And getGS() > 0 And getOnground() = True And Salida = False Then
            _Msg = StatusRodandoApista

            ModificarStatus(12, "status=" & _Msg)
            Rodando = "1"
            Vst = "Rodando a pista"
            StatusVueloActivo = False

        End If

        ' Landing lights on while taxiing counts as entering the runway. Once GS passes 40, the
        ' takeoff test below overrides it in the same call.
        If Rodando = "1" And getlandinglights() = True And getOnground() = True And Salida = False Then
            _Msg = StatusEntrando

            ModificarStatus(12, "status=" & _Msg)
            Vst = "Entrando en pista"
            StatusVueloActivo = False

        End If
        If Rodando = "1" And getGS() > 40 And getOnground() = True And Salida = False Then
            _Msg = StatusDespegue

            ModificarStatus(12, "status=" & _Msg)
            Despegue = "1"
            ModificarStatus(4, "despegue=1")
            Vst = "Despegue"

            StatusVueloActivo = False

        End If
        ' Dropping below 40 while still on the ground after the roll resets Despegue. Rodando is
        ' still "1", so a new roll above 40 starts takeoff again.
        If Despegue = "1" And getGS() < 40 And getOnground() = True And Salida = False Then
            _Msg = StatusDespegueF

            ModificarStatus(12, "status=" & _Msg)
            Despegue = "0"
            ModificarStatus(4, "despegue=0")
            Vst = "Despegue frustrado"
            StatusVueloActivo = False


        End If
        ' Salida True latches the airborne state. In the same call the next test also matches, and
        ' above 1500 ft AGL the climb test overrides both.
        If Despegue = "1" And getOnground() = False And Salida = False And getAGL() > 200 Then
            _Msg = StatusSalida

            ModificarStatus(12, "status=" & _Msg)
            Salida = True
            ModificarStatus(13, "salida=1")
            Vst = "Salida"
            StatusVueloActivo = False


        End If

        ' Crucero "0" is what stops the departure and climb messages once cruise has been reached.
        If Salida = True And getAGL() > 200 And Crucero = "0" Then
            _Msg = StatusSalida

            ModificarStatus(12, "status=" & _Msg)
            Vst = "Salida"
            StatusVueloActivo = False


        End If

        If Salida = True And getAGL() > 1500 And Crucero = "0" Then
            _Msg = StatusAscenso

            ModificarStatus(12, "status=" & _Msg)
            Vst = "Ascenso"
            StatusVueloActivo = False


        End If

        ' Cruise and descent margins are measured below the target Altitud; approach and landing
        ' values are absolute AGL heights. Example: IndiceAvion 150 gives a cruise margin of 500,
        ' a descent margin of 700, approach at 5000 AGL and landing at 300 AGL.
        If IndiceAvion = 50 Then
            IndiceCrucero = 300
            IndiceDes = 500
            IndiceApp = 1000
            IndiceLand = 100
        ElseIf IndiceAvion = 150 Then
            IndiceCrucero = 500
            IndiceDes = 700
            IndiceApp = 5000
            IndiceLand = 300
        ElseIf IndiceAvion = 300 Then
            IndiceCrucero = 1000
            IndiceDes = 1200
            IndiceApp = 8000
            IndiceLand = 1000

        End If

        ' MSL "1" compares getMSL with the target Altitud; otherwise AGL is used. CInt throws
        ' InvalidCastException if Altitud is not numeric text. Example: with IndiceAvion 150 and
        ' Altitud "35000", cruise starts at 34500 or above.
        If MSL = "1" Then

            If Salida = True And getMSL() >= (CInt(Altitud) - IndiceCrucero) Then
                _Msg = StatusCrucero

                ModificarStatus(12, "status=" & _Msg)
                Crucero = "1"
                ModificarStatus(6, "crucero=1")
                Vst = "Crucero"
                StatusVueloActivo = False


            End If


        Else
            If Salida = True And getAGL() >= (CInt(Altitud) - IndiceCrucero) Then
                _Msg = StatusCrucero

                ModificarStatus(12, "status=" & _Msg)
                Crucero = "1"
                ModificarStatus(6, "crucero=1")
                Vst = "Crucero"
                StatusVueloActivo = False


            End If
        End If

        ' Descent starts when altitude falls to Altitud minus IndiceDes. Every set has IndiceDes
        ' larger than IndiceCrucero, which leaves a gap (34500 versus 34300 in the example above),
        ' so a small dip at cruise does not start descent.
        If MSL = "1" Then

            If Crucero = "1" And getMSL() <= (CInt(Altitud) - IndiceDes) Then
                _Msg = StatusDescenso

                ModificarStatus(12, "status=" & _Msg)
                Descenso = "1"
                ModificarStatus(10, "descenso=1")
                Vst = "Descenso"
                StatusVueloActivo = False

            End If
        Else
            If Crucero = "1" And getAGL() <= (CInt(Altitud) - IndiceDes) Then
                _Msg = StatusDescenso

                ModificarStatus(12, "status=" & _Msg)
                Descenso = "1"
                ModificarStatus(10, "descenso=1")
                Vst = "Descenso"
                StatusVueloActivo = False

            End If
        End If


        ' Approach is always judged on AGL, whatever the MSL setting.
        If Descenso = "1" And getAGL() <= IndiceApp Then
            _Msg = StatusApp

            ModificarStatus(12, "status=" & _Msg)
            Aprox = "1"
            ModificarStatus(7, "aprox=1")
            Vst = "App"
            StatusVueloActivo = False

        End If
        ' Climbing faster than 1000 by getVS above the approach height cancels the approach.
        ' Descenso stays "1", so sinking back under IndiceApp re-enters approach on a later call.
        If Aprox = "1" And getVS() > 1000 And getAGL() > IndiceApp Then
            _Msg = StatusAppF

            ModificarStatus(12, "status=" & _Msg)
            Aprox = "0"
            ModificarStatus(7, "aprox=0")
            Vst = "AppF"
            StatusVueloActivo = False

        End If

        ' Landing phase starts at or below IndiceLand AGL; with IndiceAvion 50 that is 100.
        If Aprox = "1" And getAGL() <= IndiceLand Then
            _Msg = StatusLand

            ModificarStatus(12, "status=" & _Msg)
            Aterrizando = "1"
            ModificarStatus(8, "aterrizando=1")
            Vst = "Aterrizando"
            StatusVueloActivo = False

        End If

        ' Same rule as the approach cancel, one level lower. Aprox stays "1", so the landing test
        ' above can match again once AGL is back under IndiceLand.
        If Aterrizando = "1" And getVS() > 1000 And getAGL() > IndiceLand Then
            _Msg = StatusMotor

            ModificarStatus(12, "status=" & _Msg)
            Aterrizando = "0"
            ModificarStatus(8, "aterrizando=0")
            Vst = "Motor"
            StatusVueloActivo = False

        End If

        ' Being on the ground above 50 ground speed during the landing phase counts as touchdown.
        If Aterrizando = "1" And getOnground() = True And getGS() > 50 Then
            _Msg = StatusAterrizado

            ModificarStatus(12, "status=" & _Msg)
            Aterrizado = "1"
            ModificarStatus(9, "aterrizado=1")
            Vst = "Aterrizado"
            StatusVueloActivo = False

        End If

        ' Below 50 after touchdown counts as taxi to gate. When stopped with engines off, the next
        ' test overrides it in the same call.
        If Aterrizado = "1" And getGS() < 50 Then
            _Msg = StatusRpuerta

            ModificarStatus(12, "status=" & _Msg)
            Vst = "Rodando a puerta"
            StatusVueloActivo = False

        End If

        If Aterrizado = "1" And getGS() = 0 And engineON() = False Then
            _Msg = StatusDes

            ModificarStatus(12, "status=" & _Msg)
            Vst = "Desembarque"
            StatusVueloActivo = False


        End If

        ' StatusVueloActivo is only ever set False in this method. StatusP is reported only when
        ' it is still True here, which requires that no test matched in this call.
        If StatusVueloActivo Then

            _Msg = StatusP

            ModificarStatus(12, "status=" & _Msg)

        End If


        Return _Msg

    End Function

    ''' <summary>
    ''' Progress flags hold the text "0" or "1", and setStatus compares them as strings, so any
    ''' other value matches neither state.
    ''' </summary>
    Public Property Embarque() As String
        Get
            Return _Embarque
        End Get
        Set(ByVal Value As String)
            _Embarque = Value
        End Set
    End Property


    Public Property Push() As String
        Get
            Return _Push
        End Get
        Set(ByVal Value As String)
            _Push = Value
        End Set
    End Property


    Public Property Rodando() As String
        Get
            Return _Rodando
        End Get
        Set(ByVal Value As String)
            _Rodando = Value
        End Set
    End Property


    Public Property Valor() As String
        Get
            Return _valor
        End Get
        Set(ByVal Value As String)
            _valor = Value
        End Set
    End Property


    Public Property Fin_retroceso() As String
        Get
            Return _Fin_retroceso
        End Get
        Set(ByVal Value As String)
            _Fin_retroceso = Value
        End Set
    End Property


    Public Property Despegue() As String
        Get
            Return _Despegue
        End Get
        Set(ByVal Value As String)
            _Despegue = Value
        End Set
    End Property


    Public Property Frustrada() As String
        Get
            Return _Frustrada
        End Get
        Set(ByVal Value As String)
            _Frustrada = Value
        End Set
    End Property


    Public Property AltitudINT() As Integer
        Get
            Return _AltitudINT
        End Get
        Set(ByVal Value As Integer)
            _AltitudINT = Value
        End Set
    End Property


    Public Property Crucero() As String
        Get
            Return _Crucero
        End Get
        Set(ByVal Value As String)
            _Crucero = Value
        End Set
    End Property


    ''' <summary>
    ''' Only 50, 150 and 300 select a threshold set in setStatus. Any other value leaves the four
    ''' thresholds at whatever they held before.
    ''' </summary>
    Public Property IndiceAvion() As Integer
        Get
            Return _IndiceAvion
        End Get
        Set(ByVal Value As Integer)
            _IndiceAvion = Value
        End Set
    End Property


    Public Property IndiceApp() As Integer
        Get
            Return _IndiceApp
        End Get
        Set(ByVal Value As Integer)
            _IndiceApp = Value
        End Set
    End Property


    Public Property IndiceDes() As Integer
        Get
            Return _IndiceDes
        End Get
        Set(ByVal Value As Integer)
            _IndiceDes = Value
        End Set
    End Property


    Public Property IndiceLand() As Integer
        Get
            Return _IndiceLand
        End Get
        Set(ByVal Value As Integer)
            _IndiceLand = Value
        End Set
    End Property


    Public Property IndiceCrucero() As Integer
        Get
            Return _IndiceCrucero
        End Get
        Set(ByVal Value As Integer)
            _IndiceCrucero = Value
        End Set
    End Property


    Public Property Aprox() As String
        Get
            Return _Aprox
        End Get
        Set(ByVal Value As String)
            _Aprox = Value
        End Set
    End Property


    Public Property Aterrizando() As String
        Get
            Return _Aterrizando
        End Get
        Set(ByVal Value As String)
            _Aterrizando = Value
        End Set
    End Property


    Public Property Aterrizado() As String
        Get
            Return _Aterrizado
        End Get
        Set(ByVal Value As String)
            _Aterrizado = Value
        End Set
    End Property


    Public Property Escala() As String
        Get
            Return _Escala
        End Get
        Set(ByVal Value As String)
            _Escala = Value
        End Set
    End Property


    Public Property DespegueEscala() As String
        Get
            Return _DespegueEscala
        End Get
        Set(ByVal Value As String)
            _DespegueEscala = Value
        End Set
    End Property


    Public Property Descenso() As String
        Get
            Return _Descenso
        End Get
        Set(ByVal Value As String)
            _Descenso = Value
        End Set
    End Property


    Public Property StatusRecupera() As String
        Get
            Return _StatusRecupera
        End Get
        Set(ByVal Value As String)
            _StatusRecupera = Value
        End Set
    End Property

    Private _MotoresEncendidos As String = "0"

    Public Property MotoresEncendidos() As String
        Get
            Return _MotoresEncendidos
        End Get
        Set(ByVal Value As String)
            _MotoresEncendidos = Value
        End Set
    End Property


End Module
