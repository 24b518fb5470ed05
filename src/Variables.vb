'NO PUEDE HABER CRLF EN LAS CADENAS de TEXTO
Module Variables
    ''' <summary>
    ''' Base address ending in a slash, so a relative page or script name can be appended directly.
    ''' </summary>
    Public Servidor As String = "http://vaops.example/acars/"
    ''' <summary>
    ''' Read once, when the module is first used, from the process's current directory, which may
    ''' differ from the executable's folder. The trailing backslash lets a file name be
    ''' concatenated, and later changes to the current directory are not picked up.
    ''' </summary>
    Public CarpetaEjecucion As String = My.Computer.FileSystem.CurrentDirectory & "\"
    'Que son de LOGIN
    Public Property UserID As String
    Public Property Password As String
    Public Property Identificado As Boolean
    Public Property Idioma As String
    'Que son tra de VUELOS, AVIONES y LUGARES
    Public Property ReservasID As String
    Public Property FlotaID As String
    Public Property Nvuelo As String
    Public Property Aeronave As String
    Public Property Origen As String
    Public Property Destino As String
    Public Property Alternativo As String
    Public Property Ruta As String
    Public Property Altitud As String
    ''' <summary>
    ''' Distances, durations and passenger counts are held as text, so they must be parsed before
    ''' arithmetic, and an unset one is Nothing rather than zero.
    ''' </summary>
    Public Property DistanciaReserva As String
    Public Property MinutosVueloReserva As String
    Public Property HorasReserva As String
    Public Property MinutosReserva As String
    Public Property PaxVip As String
    Public Property PaxBuss As String
    Public Property PaxTurista As String
    Public Property Pax As String
    Public Property Cargo As String
    Public Property CI As String
    Public Property Combustible As String
    Public Property ZFW As String
    Public Property Reglas As String
    Public Property PlReserva As String
    Public Property Nombre As String
    Public Property Apellidos As String

    ''' <summary>
    ''' Elevations are strings while the coordinates below are Double, so coordinates read 0 until
    ''' set and elevations need parsing.
    ''' </summary>
    Public Property ElevacionOrigen As String
    Public Property ElevacionDestino As String
    Public Property LatitudOrigen As Double
    Public Property LongitudOrigen As Double

    Public Property LatitudDestino As Double
    Public Property LongitudDestino As Double
    Public Property LatitudAlternativo As Double
    Public Property LongitudAlternativo As Double
    Public Property ElevacionAlternativo As String
    Public Property NombreAvion As String
    Public Property Icao As String
    Public Property Matricula As String
    Public Property Selcal As String
    Public Property AvionesCatID As String
    Public Property CiudadOrigen As String
    Public Property IataOrigen As String
    Public Property CiudadDestino As String
    Public Property IataDestino As String
    Public Property CiudadAlternativo As String
    Public Property IataAlternativo As String


    ''' <summary>
    ''' MySQL Connector/NET key=value pairs separated by semicolons. Inicio reads them from
    ''' config.txt (conexion), so no database account is compiled into the program.
    ''' </summary>
    Public cadenaConexion As String = ""

    Public Property Avatar As String
    Public Property Salida As Boolean


    'Mensaje enviado PIREP

    Public Property Envio As String


    Public Property MSL As String



    ''' <summary>
    ''' Plain public fields with starting values of 60 and 0, unlike the surrounding
    ''' auto-properties. Nothing here resets them.
    ''' </summary>
    Public segundos As Integer = 60
    Public milisegundos As Integer = 0

    ''' <summary>
    ''' Integers, unlike the string HorasReserva and MinutosReserva.
    ''' </summary>
    Public Property Horas As Integer
    Public Property Minutos As Integer

    Public Property VueloActivo2 As Boolean
    Public Property TiempoCumplido As Boolean
    Public Property IAOr As String
    Public Property IADes As String
    Public Property IAOrPre As String
    Public Property IADesPre As String
    Public Property TomaReal As Integer
    Public Property TomaVIP As Boolean
    Public Property RToma As Integer
    Public Property Vst As String
    Public Property Tokoof As Integer
    Public Property StatusP As String
    Public Property PistaAudio As String
    ''' <summary>
    ''' These flags stay at their last assigned value for the whole run, since nothing in the module
    ''' clears them.
    ''' </summary>
    Public Property EmbarqueAudio As Boolean
    Public Property RetrocesoAudio As Boolean
    Public Property RodandoAudio As Boolean
    Public Property RodandoApistaAudio As Boolean
    Public Property EntrandoAudio As Boolean
    Public Property AbortoAudio As Boolean
    Public Property AscensoAudio As Boolean
    Public Property CruceroAudio As Boolean
    Public Property DescensoAudio As Boolean
    Public Property APPAudio As Boolean
    Public Property FrustradaAudio As Boolean
    Public Property AterrizandoAudio As Boolean
    Public Property MotorYalAireAudio As Boolean
    Public Property AterrizadoAudio As Boolean
    Public Property RodandoApuerta As Boolean
    Public Property AudioDesembarque2 As Boolean
    Public Property Audio2 As String
    Public Property CambioAlternativo As Boolean


    Public Property StatusVueloActivo As Boolean


    ''' <summary>
    ''' An unassigned value here is Nothing, which callers comparing it with an empty string must
    ''' handle too.
    ''' </summary>
    Public Property ErrorURL As String
    Public Property DistanciaRecorrida As String


    Public Property Pirep As Boolean
    Public Property FOB As String


End Module
