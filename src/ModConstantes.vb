' Holds the program-wide constants, enums, EEPROM address map and shared mutable state that the
' forms and communication code read and write. Most entries are plain values, but the module also
' creates the five form instances and owns two lookup lists. ListaZonasHorarias fills
' mvarZonasHorarias, and ListaModo4G fills the private table behind ExtraerModo4G. Each list must
' be built before it is read. The first access to any non-constant member runs every field
' initializer here, including the five form constructors.
Imports Syncfusion.Windows.Forms.Tools
Imports System.IO.Path
Imports Syncfusion.WinForms.Input.Enums

Module ModConstantes

    ''' <summary>
    ''' Declared without an As clause, so the constant takes the type Double from its literal.
    ''' Comparing it with a firmware string such as mvarFirmwareBaliza needs a numeric conversion
    ''' first.
    ''' </summary>
    Public Const CTE_FIRMWARE_COORD_IOT_SSL_CAMBIOS = 2.9
    Public GuardarFichero As String = ""

    ''' <summary>
    ''' A Public field rather than a Const, so despite the CTE_ prefix any code can reassign it at
    ''' run time.
    ''' </summary>
    Public CTE_VERSION As String = "0.0.11"
    ''' <summary>
    ''' Stays "0.00" until a firmware version is stored here, so callers cannot tell "not read yet"
    ''' from a real version 0.00.
    ''' </summary>
    Public mvarFirmwareBaliza As String = "0.00"
    Public mvarEsFwSinWho As Boolean = False
    Public CTE_FIRMWARE_MINIMO_VALIDO_COORD As String = "1.0"
#Region "MQTT"
    Public CTE_MQTT_PUBLISH As String = "/SmartCOM/tx"
    Public CTE_MQTT_SUBSCRIBE As String = "/SmartCOM/rx"
#End Region
    'VARIABLE BOOLEANA PARA DETERMINAR SI ESTAMOS EN MODO DESARROLLO
    Public CTE_PRUEBAS_ZONA_BANDA_ACTIVA As Boolean = False ' True: Puedes ver los ritmos 30 y 32 en remota solar grande. False: No puedes verlos (Solo se ven en coord)
    Public CTE_LIMITE_BATERIA_AIS_ACTIVO As Boolean = False ' True: activar el limite de batería para habilitar la configuración AIS (limite para plomo y litio )
    ''' <summary>
    ''' Starts at -1, the same value as CTE_AUTO_SCAN, so until a type is assigned the beacon type
    ''' reads as auto scan.
    ''' </summary>
    Public mvarTipoBaliza As Integer = -1

#Region "TIPOS BALIZA"
    ''' <summary>
    ''' Type codes 0 to 4 cover the beacon models and 10 marks the coordinator. Values 5 to 9 are
    ''' unused.
    ''' </summary>
    Public Const CTE_AUTO_SCAN As Integer = -1
    Public Const CTE_TIPO_BALIZA_ANTIGUA As Integer = 0
    Public Const CTE_TIPO_BALIZA_B360 As Integer = 1
    Public Const CTE_TIPO_BALIZA_MF07 As Integer = 2
    Public Const CTE_TIPO_BALIZA_MF08 As Integer = 3
    Public Const CTE_TIPO_BALIZA_MF20 As Integer = 4
    Public Const CTE_TIPO_BALIZA_COORD As Integer = 10
#End Region

    ''' <summary>
    ''' An empty array rather than Nothing, so Length is 0 and no null check is needed before the
    ''' first GSM frame arrives. It is used together with the received-frame counter on the next
    ''' line.
    ''' </summary>
    Public mvarTramGlobalLecturaGsm() As Byte = New Byte() {}
    Public mvarContadorTramasLecturaGsmRecibidas As Integer = 0
    ''' <summary>
    ''' Fields rather than constants: these GSM field lengths can be changed at run time by any code
    ''' that sets them.
    ''' </summary>
    Public LEN_GSM_NOMBRES As Integer = 16
    Public LEN_GSM_DESCRIPCION As Integer = 30
    Public LEN_GSM_NUMEROS As Integer = 17

#Region "BOTONES"
    Public Const CTE_BOTON_CONFIGURACION As Integer = 0
    Public Const CTE_BOTON_COM_4GIOT As Integer = 1
    Public Const CTE_BOTON_COM_RADIO As Integer = 2
    Public Const CTE_BOTON_REMOTAS As Integer = 3
    Public Const CTE_BOTON_TELEMANDOS As Integer = 4
#End Region

#Region "BOOLEANOS"
    ''' <summary>
    ''' Integer flags 1 and 0, not Boolean, for values exchanged as numbers.
    ''' </summary>
    Public Const SI As Integer = 1
    Public Const NO As Integer = 0
#End Region

#Region "TRADUCCION COMANDOS"
    ''' <summary>
    ''' Declared without an array instance, so it is Nothing until some code assigns it.
    ''' </summary>
    Public mvarCadenaTraduccion As String()
#End Region

#Region "TIPOS COMUNICACION"
    Public Const CTE_TIPO_COM_COM As Integer = 0
    Public Const CTE_TIPO_COM_BT As Integer = 1
    Public Const CTE_TIPO_COM_GPRS As Integer = 2
    Public Const CTE_TIPO_COM_IP As Integer = 3
    Public Const CTE_TIPO_COM_RADIO As Integer = 4
    Public Const CTE_TIPO_COM_MQTT As Integer = 5
    ''' <summary>
    ''' Each member takes its value from the matching CTE_TIPO_COM_ constant, so an Integer held in
    ''' mvarTipoComunicacion converts directly. For example, CType(5, enumTipoComunicacion) gives
    ''' CONEXION_MQTT.
    ''' </summary>
    Public Enum enumTipoComunicacion
        CONEXION_SERIE = CTE_TIPO_COM_COM
        CONEXION_BLUETOOTH = CTE_TIPO_COM_BT
        CONEXION_GPRS = CTE_TIPO_COM_GPRS
        CONEXION_IP = CTE_TIPO_COM_IP
        CONEXION_RADIO = CTE_TIPO_COM_RADIO
        CONEXION_MQTT = CTE_TIPO_COM_MQTT
    End Enum
#End Region

#Region "IOT"
    Public Const LEN_IOT_APN As Integer = 48
    Public Const LEN_IOT_APN_USUARIO As Integer = 32
    Public Const LEN_IOT_APN_PASS As Integer = 32
    Public Const LEN_IOT_SERVER_MQTT_DIRECCION As Integer = 64
    ''' <summary>
    ''' Two bytes for the port, which matches the address map: SERVER_MQTT_PUERTO is at 876 and the
    ''' next field, SERVER_MQTT_USUARIO, is at 878.
    ''' </summary>
    Public Const LEN_IOT_SERVER_MQTT_PUERTO As Integer = 2
    Public Const LEN_IOT_SERVER_MQTT_USUARIO As Integer = 32
    Public Const LEN_IOT_SERVER_MQTT_PASS As Integer = 32
    Public Const LEN_IOT_SERVER_MQTT_RUTA As Integer = 128
#End Region

#Region "MODO USUARIO"
    ''' <summary>
    ''' Models of the other programs that the port probe can hand over to (10, the coordinator,
    ''' is none of them).
    ''' </summary>
    Public Enum TipoBaliza
        MF07 = 7
        B360BIKE = 360
        SMARTCOM360 = 361
    End Enum
    ''' <summary>
    ''' These numbers are not the CTE_TIPO_BALIZA_ codes: MF20 is 20 here but 4 in
    ''' CTE_TIPO_BALIZA_MF20, so the two sets cannot be cast into each other.
    ''' </summary>
    Public Enum eTipoBaliza
        TC25_Laird = 25
        MF20 = 20
        GPRS = 2
    End Enum
    ''' <summary>
    ''' Has one member, with value 3.
    ''' </summary>
    Public Enum BluetoothStatus
        DesconectarTodo = 3
    End Enum
    ''' <summary>
    ''' The current mode is held in mvarModoUsuario, which starts at BASICO.
    ''' </summary>
    Public Enum MODO_USUARIO
        BASICO = 0
        TELSAREX = 1
        TELLELIO = 2
    End Enum
#End Region

#Region "SUBCOMANDOS"
    ''' <summary>
    ''' Write subcommand codes run from 0 to 10 with no gaps.
    ''' </summary>
    Public Enum SUBCOMANDO_ESCRITURA
        CONFIGURACION_BASICA = 0
        CONFIGURACION_PRO = 1
        RITMOS_PERSONALES = 2
        RITMOS = 3
        VERSION_TABLA_RITMOS = 4
        FICHEROS = 5
        NOTA_PRO = 6
        CONF_GSM = 7
        CONF_RADIO = 8
        CONF_BASICA_NO_FINAL = 9
        CONF_SMARTBANK = 10
    End Enum
    ''' <summary>
    ''' Read subcommand codes have gaps: there is no 1, and nothing between 23 and 30, between 30
    ''' and 40, or between 41 and 100. Adding a member means picking its code, not the next free
    ''' index.
    ''' </summary>
    Public Enum SUBCOMANDO_LECTURA
        CONFIGURACION = 0
        ESTADO_EXTRAS = 2
        PARAM_TEST = 3
        ALARMAS = 4
        POSICION_GPS = 5
        RITMOS_PERSONALES = 6
        RITMOS = 7
        VERSION_TABLA_RITMOS = 8
        NOTA_PRO = 9
        ESTADO_AIS = 10
        INFO_IRIDIUM = 11
        CONF_GSM = 12
        CONF_RADIO = 13
        INFO_RADIO = 14
        ESTADO_PARTE_1 = 15
        ESTADO_PARTE_2 = 16
        ESTADO_AIS_SMARTBANK = 17
        INFO_IRIDIUM_SMARTBANK = 18
        CONF_GSM_SMARTBANK = 19
        CONF_RADIO_SMARTBANK = 20
        INFO_RADIO_SMARTBANK = 21
        CONTADORES_Y_ALARMAS = 22
        CONF_IOT = 23
        TEST_SMARTBANK = 30
        CONF_MODBUS = 40
        TIPO_BATERIA = 41
        PETICION_ESTADO = 100
    End Enum
    Public Enum SUBCOMANDO_PC
        MODO_OFF = 0
        MODO_ON = 1
    End Enum
    ''' <summary>
    ''' Remote-command codes skip 9. SUSTITUIR_RITMO_PERSONAL is 10, not 9.
    ''' </summary>
    Public Enum SUBCOMANDO_TELEMANDO
        RECARGAR_CONFIG = 0
        RESET = 1
        TEST_LUMINOSO_CONFIG = 2
        FORZAR_NOCHE = 3
        FORZAR_DIA = 4
        FOTOCELULA = 5
        EMERGENCIA = 6
        AUTO_POSICION = 7
        TEST_LUMINOSO_PWM = 8
        SUSTITUIR_RITMO_PERSONAL = 10
        INICIALIZAR_EEPROM_BALIZA = 11
        CREAR_RESPALDO = 12
        RECUPERAR_RESPALDO = 13
        GRABAR_FECHA_MANTENIMIENTO = 14
        REINICIAR_CONT_ALARMAS = 15
        GUARDAR_ULTIMO_MANTENIMIENTO = 16
        MODO_TEST_72_HORAS = 17
    End Enum
    ''' <summary>
    ''' TELEMADOS is spelled as it stands. Any reference to it must use that exact name.
    ''' </summary>
    Public Enum COMANDO
        LECTURA = 0
        ESCRITURA = 1
        TELEMADOS = 2
        MODO_TEST = 3
        MODO_PC = 4
    End Enum
#End Region

#Region "MODOS IRIDIUM"
    Public Const CTE_MODO_IRIDIUM_MONITOREO As Integer = 0
    Public Const CTE_MODO_IRIDIUM_TELEMANDO As Integer = 1
#End Region

#Region "MATRICULA MARINA"
    ''' <summary>
    ''' Eight characters. This matches the map below: the serial number starts at 41 and the part
    ''' number at 49.
    ''' </summary>
    Public Const LONGITUD_MAX_SN_BALIZA As Integer = 8
#End Region

#Region "PART NUMBER"
    ''' <summary>
    ''' Twenty characters, matching the map: the part number starts at 49 and NUM_ESTACION at 69,
    ''' since 49 + 20 = 69.
    ''' </summary>
    Public Const LONGITUD_MAX_PART_NUMBER As Integer = 20
#End Region

#Region "FOTOCELULA"
    Public Enum CTE_MODO_FOTO
        DIA_NOCHE = 0
        EMERGENCIA = 1
    End Enum
    ''' <summary>
    ''' DIA and NOCHE are the natural states. Values 2 to 6 are forced states, split by their source
    ''' (IR or remote command) and by whether they are day, night or light test.
    ''' </summary>
    Public Enum CTE_ESTADO_FOTO
        DIA = 0
        NOCHE = 1
        FORZADA_DIA_IR = 2
        FORZADA_NOCHE_IR = 3
        FORZADA_DIA_TELEMANDO = 4
        FORZADA_NOCHE_TELEMANDO = 5
        FORZADA_TEST_LUMINOSO_TELEMANDO = 6
    End Enum
    ''' <summary>
    ''' Both warning texts start empty and stay empty until code assigns them.
    ''' </summary>
    Public mvarFraseAtencionModoFotocelula As String = ""
    Public mvarFraseAtencionRecalcularRitmo As String = ""
#End Region

#Region "NOTAS PRO"
    Public Const LONGITUD_MAX_NOTA As Integer = 100
#End Region

#Region "POWER BANKS"
    ''' <summary>
    ''' NINGUNO is 0 here but -1 in TAM_PANELES. S_PLUS, M and L share the values 1 to 3 in both
    ''' enums.
    ''' </summary>
    Public Enum TAM_POWER_BANK
        NINGUNO = 0
        S_PLUS = 1
        M = 2
        L = 3
    End Enum

    ''' <summary>
    ''' Column indices into the power-bank table. ORIENTACION is column 1 here but column 2 in
    ''' COLS_TABLA_CUERPOS, so one index set must not be used on the other table.
    ''' </summary>
    Public Enum COLS_TABLA_POWER_BANKS
        TAM_POWER_BANK = 0
        ORIENTACION = 1
        TENSION_SISTEMA = 2
        TEMSION_MPPV = 3
        POTENCIA_SOLAR = 4
        PERDIDA_DIODOS = 5
        POTENCIA_ADICIONAL = 6
        BATERIA = 7
    End Enum
#End Region

#Region "CUERPOS"
    Public Enum COLS_TABLA_CUERPOS
        TAM_PANEL = 0
        POTENCIAL_LED = 1
        ORIENTACION = 2
        TENSION_SISTEMA = 3
        TENSION_MPPV = 4
        POTENCIA_SOLAR = 5
        BATERIA = 6
    End Enum
#End Region

#Region "BATERIAS"
    Public Enum CTE_TIPO_BATERIA
        TODOS = 0
        PLOMO = 1
        LITIO_FERROSO = 2
    End Enum
#End Region

#Region "INTENSIDADES"
    ''' <summary>
    ''' Column indices 0 to 12 of the intensity table, in order.
    ''' </summary>
    Public Enum COLS_TABLA_INTENSIDADES
        COLOR = 0
        LED = 1
        DIV_REAL = 2
        DIV_PROGRAMA = 3
        LENTE = 4
        TAM_PANEL = 5
        POTENCIA_MAX = 6
        I_MAX = 7
        POTENCIA_MIN = 8
        I_MIN = 9
        NIVEL = 10
        TENSION = 11
        LIM_TERMICO = 12
    End Enum

    ''' <summary>
    ''' NINGUNO is -1, so 0 is a real colour (BLANCO) and cannot be used to mean "no colour".
    ''' </summary>
    Public Enum COLOR_DESTELLADOR
        NINGUNO = -1
        BLANCO = 0
        VERDE = 1
        ROJO = 2
        AMBAR = 3
        AZUL = 4
    End Enum
    ''' <summary>
    ''' Values 0 to 4 are the plain sizes. Values 5 to 8 combine a size with a _LI_ suffix and a
    ''' number. A value of -1 means none selected.
    ''' </summary>
    Public Enum TAM_PANELES
        NINGUNO = -1
        S = 0
        S_PLUS = 1
        M = 2
        L = 3
        SIN_PANEL = 4

        S_PLUS_LI_12 = 5
        M_LI_12 = 6
        M_LI_30 = 7
        L_LI_30 = 8
    End Enum
#End Region

#Region "ESTADO PANEL SOLAR"
    Public Enum ESTADO_PANEL_SOLAR
        MPPT_DISABLE = 0
        MPPT_EN_CARGA = 1
        MPPT_CARGA_FINALIZADA = 2
        MPPT_SIN_CARGA = 3
    End Enum
#End Region

#Region "TABS"
    Public Enum CTE_TAB
        INFO = 0
        FOTOCELULA = 1
        COMUNICACION = 2
        GPS = 3
        RITMOS = 4
        POWER = 5
        PRO = 6
        IRIDIUM = 7
        AIS = 8
        GSM = 9
        RADIO = 10
        TODOS = 255
    End Enum

#End Region

#Region "VARIABLES GLOBALES"
    ''' <summary>
    ''' Starts on the configuration button and the serial connection type until the user picks
    ''' otherwise.
    ''' </summary>
    Public mvarUltimoBotonPulsado As Integer = CTE_BOTON_CONFIGURACION
    Public mvarTipoComunicacion As Integer = CTE_TIPO_COM_COM
    Public mvarModoUsuario As MODO_USUARIO = MODO_USUARIO.BASICO
    Public mvarTimeOutDuranteLecturaBaliza As Boolean = False
    ''' <summary>
    ''' True until the first connection with a beacon has happened. Code that sets it to False is
    ''' expected to run only once per session.
    ''' </summary>
    Public mvarPrimeraConexionConBaliza As Boolean = True
    Public mvarZonasHorarias As New List(Of String)
    ''' <summary>
    ''' Read once, when the module initializes, from the current culture. Later culture changes in
    ''' the thread are not reflected here.
    ''' </summary>
    Public mvarNumberDecimalSeparator As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public mvarModificandoUsuario As Boolean = True
    Public mvarCadenaAlarmasInformativa As String = ""
    Public mvarTiposBatPlomo As String = ""
    Public mvarTiposBatLitioFerroso As String = ""
    ''' <summary>
    ''' Empty until a serial port has been chosen.
    ''' </summary>
    Public PUERTO_COM_SELECCION_ACTUAL As String = ""
    ''' <summary>
    ''' Has the same text as CTE_CABECERA_COORD but is a mutable field, so the reply header can be
    ''' changed at run time while the constant cannot.
    ''' </summary>
    Public mvarCabeceraTramaRespuesta As String = "#CRD"


#Region "TELEMANDO"
    Public Enum CTE_TELEMANDO
        NINGUNO = 0
        RADIO = 1
        G4_IOT = 2
    End Enum
#End Region
#End Region

#Region "REMOTA/COORDINADOR/TELEMANDO"
    ''' <summary>
    ''' NINGUNO is -1, so model 0 (MBL160) is a real selection.
    ''' </summary>
    Public Enum MF20_MODELOS
        NINGUNO = -1
        MBL160 = 0
        MBL400C = 1
    End Enum
    ''' <summary>
    ''' Header strings, four characters each, that identify coordinator and WHO frames.
    ''' </summary>
    Public Const CTE_CABECERA_COORD As String = "#CRD"
    Public Const CTE_CABECERA_WHO As String = "#WHO"

    ''' <summary>
    ''' Single shared form instances, created when the module initializes. Every caller gets the
    ''' same object, so state set on a form stays until that instance is replaced.
    ''' </summary>
    Public fConfiguracion As New frmConfiguracion
    Public fRadio As New frmRadio
    Public fIOT As New frmIOT
    Public fTelemandos As New frmTelemandos
    Public fRemotas As New frmRemotas
#End Region

#Region "TIPOS DE TRAMAS RECIBIDAS"
    ''' <summary>
    ''' Text keys that name the kind of received frame. Matching is by exact string, so changing a
    ''' value affects every comparison made against it.
    ''' </summary>
    Public Const CTE_TIPO_FOTOCELULA As String = "Fotocelula"
    Public Const CTE_TIPO_COMUNICACION As String = "Comunicacion"
    Public Const CTE_TIPO_GPS As String = "GPS"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_1 As String = "EstGPSp1"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_2 As String = "EstGPSp2"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_3 As String = "EstGPSp3"
    Public Const CTE_TIPO_ESTADO_GPS_PARTE_4 As String = "EstGPSp4"
    Public Const CTE_TIPO_ESTADO As String = "Informacion"
    Public Const CTE_TIPO_TEST As String = "Test"
    Public Const CTE_TIPO_ALARMAS_TEST As String = "Alarmas_Test"
    Public Const CTE_TIPO_ALARMAS_INFO As String = "Alarmas_Info"
    Public Const CTE_TIPO_CONFIG As String = "Config"
    Public Const CTE_TIPO_TELE_RADIO As String = "Radio"
    Public Const CTE_TIPO_TELE_IOT As String = "IOT"
    Public Const CTE_TIPO_ESTADO_ACTUAL As String = "Estado"
    Public Const CTE_TIPO_TELEMANDOS As String = "Tel"
    Public Const CTE_TIPO_CONFIG_PRO As String = "ConfigPro"
    Public Const CTE_TIPO_CALCULOS As String = "Calculos"
    Public Const CTE_TIPO_INFO_RITMO_23 As String = "Rtm23"
#End Region

#Region "GRID RITMOS"
    Public Const CTE_COLGRID_RITMOS_INDICE As Integer = 0
#End Region

#Region "COLORES"
    ''' <summary>
    ''' Brand colours, plus text and background colours for disabled controls. They are fields, so
    ''' they can be reassigned.
    ''' </summary>
    Public COLOR_AZUL_TELSAREX As Color = Color.FromArgb(0, 74, 108)
    Public COLOR_AZUL_TELSAREX_MEDIO As Color = Color.FromArgb(149, 181, 197)
    Public COLOR_AZUL_TELSAREX_CLARO As Color = Color.FromArgb(230, 236, 240)
    Public COLOR_TELSAREX_NARANJA As Color = Color.FromArgb(236, 172, 0)
    Public COLOR_TELSAREX_VERDE As Color = Color.FromArgb(34, 130, 1)
    Public COLOR_INHABILITADO_TEXTO As Color = Color.FromArgb(215, 215, 215)
    Public COLOR_INHABILITADO_FONDO As Color = Color.FromArgb(235, 235, 235)
#End Region

#Region "EQUIPAMIENTO"
    ''' <summary>
    ''' A Structure is a value type. mvarEquipamiento starts with every flag False, and assigning it
    ''' to a local makes a copy, so changing the copy leaves the global unchanged.
    ''' </summary>
    Public mvarEquipamiento As Equipamiento
    Public Structure Equipamiento
        Dim Bluetooth As Boolean
        Dim Gps As Boolean
        Dim Irda As Boolean
        Dim Ais As Boolean
        Dim Gsm As Boolean
        Dim Iridium As Boolean
        Dim Radio As Boolean
        Dim Consola As Boolean
        Dim ModBus As Boolean
    End Structure
#End Region

#Region "TENSIONES ALARMAS"
    ''' <summary>
    ''' Declared without a type, so the field is Object and holds a boxed Integer 192. Arithmetic on
    ''' it is late-bound.
    ''' </summary>
    Public CTE_CONSUMO_SENSOR_IMPACTO = 192
#End Region

#Region "MAPA DIRECCIONES DE MEMORIA EEPROM"
    ''' <summary>
    ''' Byte addresses in the beacon EEPROM. The gap to the next address gives each field's size.
    ''' For example, the battery-off alarm at 22 and the low-battery alarm at 26 are four bytes
    ''' each.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_NOMBRE_BALIZA As Integer = 0
    Public Const DIRECCION_MEMORIA_COM_BT_PASS_H As Integer = 15
    Public Const DIRECCION_MEMORIA_MINUTOS_TABLA_EPHEMERIDES As Integer = 17
    Public Const DIRECCION_MEMORIA_GPS_MINUTOS_SLEEP As Integer = 18
    Public Const DIRECCION_MEMORIA_GPS_MINUTOS_MAX_WAKEUP As Integer = 19
    Public Const DIRECCION_MEMORIA_GPS_SATELITES_MINIMOS As Integer = 20
    Public Const DIRECCION_MEMORIA_GPS_CALIDAD_MINIMA As Integer = 21
    Public Const DIRECCION_MEMORIA_TENSION_ALARMA_BATERIA_OFF As Integer = 22
    Public Const DIRECCION_MEMORIA_TENSION_ALARMA_BATERIA_BAJA As Integer = 26
    Public Const DIRECCION_MEMORIA_ALARMA_PANEL_SOLAR As Integer = 30
    Public Const DIRECCION_MEMORIA_PANEL_SOLAR_ON As Integer = 32
    Public Const DIRECCION_MEMORIA_PANEL_SOLAR_OFF As Integer = 36
    Public Const DIRECCION_MEMORIA_MINUTOS_OFFSET_RELOJ_ASTRO As Integer = 40
    Public Const DIRECCION_MEMORIA_NUM_SERIE_TELSAREX As Integer = 41
    Public Const DIRECCION_MEMORIA_PART_NUMBER As Integer = 49
    Public Const DIRECCION_MEMORIA_NUM_ESTACION As Integer = 69
    Public Const DIRECCION_MEMORIA_PASS_ETHERNET As Integer = 71
    Public Const DIRECCION_MEMORIA_GPS_LATITUD_ORIGEN_GRADOS As Integer = 169
    Public Const DIRECCION_MEMORIA_GPS_LATITUD_ORIGEN_MINUTOS As Integer = 170
    ''' <summary>
    ''' The ten-thousandths of latitude use two bytes, 171 and 172, since north/south follows at
    ''' 173. Longitude uses the same layout from 174 to 178.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_GPS_LATITUD_ORIGEN_10MILESIMAS_H As Integer = 171
    Public Const DIRECCION_MEMORIA_GPS_NORTE_SUR_ORIGEN As Integer = 173
    Public Const DIRECCION_MEMORIA_GPS_LONGITUD_ORIGEN_GRADOS As Integer = 174
    Public Const DIRECCION_MEMORIA_GPS_LONGITUD_ORIGEN_MINUTOS As Integer = 175
    Public Const DIRECCION_MEMORIA_GPS_LONGITUD_ORIGEN_10MILESIMAS_H As Integer = 176
    Public Const DIRECCION_MEMORIA_GPS_ESTE_OESTE_ORIGEN As Integer = 178
    Public Const DIRECCION_MEMORIA_GPS_DESVIO_HORARIO_HORAS As Integer = 179
    Public Const DIRECCION_MEMORIA_GPS_DESVIO_HORARIO_MINUTOS As Integer = 180
    Public Const DIRECCION_MEMORIA_GPS_MES_HORARIO_VERANO As Integer = 181
    Public Const DIRECCION_MEMORIA_GPS_MES_HORARIO_INVIERNO As Integer = 182
    ''' <summary>
    ''' The note starts at 233. With LONGITUD_MAX_NOTA of 100 it ends before 333, below the radio
    ''' block at 383.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_NOTA As Integer = 233

#Region "RADIO"
    Public Const DIRECCION_MEMORIA_RADIO_PIN As Integer = 383
    Public Const DIRECCION_MEMORIA_RADIO_POTENCIA As Integer = 385
    Public Const DIRECCION_MEMORIA_RADIO_ID_RED As Integer = 386
    Public Const DIRECCION_MEMORIA_RADIO_MINUTOS_SIN_CONEXION_COORD As Integer = 387
    Public Const DIRECCION_MEMORIA_RADIO_TIEMPO_RESET As Integer = 388

    ''' <summary>
    ''' Each extension block is four bytes: function, state, then a two-byte temperature. The blocks
    ''' start at 389, 393 and 397.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_RADIO_EXT_1_FUNCIONALIDAD As Integer = 389
    Public Const DIRECCION_MEMORIA_RADIO_EXT_1_ESTADO As Integer = 390
    Public Const DIRECCION_MEMORIA_RADIO_EXT_1_TEMP As Integer = 391

    Public Const DIRECCION_MEMORIA_RADIO_EXT_2_FUNCIONALIDAD As Integer = 393
    Public Const DIRECCION_MEMORIA_RADIO_EXT_2_ESTADO As Integer = 394
    Public Const DIRECCION_MEMORIA_RADIO_EXT_2_TEMP As Integer = 395

    Public Const DIRECCION_MEMORIA_RADIO_EXT_3_FUNCIONALIDAD As Integer = 397
    Public Const DIRECCION_MEMORIA_RADIO_EXT_3_ESTADO As Integer = 398
    Public Const DIRECCION_MEMORIA_RADIO_EXT_3_TEMP As Integer = 399

    ''' <summary>
    ''' The extension names are 16 bytes apart: 401, 417 and 433.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_RADIO_EXT_1_NOMBRE As Integer = 401
    Public Const DIRECCION_MEMORIA_RADIO_EXT_2_NOMBRE As Integer = 417
    Public Const DIRECCION_MEMORIA_RADIO_EXT_3_NOMBRE As Integer = 433

#End Region

#Region "4G/IOT"
    ''' <summary>
    ''' Same four-byte layout as the radio extensions, starting at 550, 554 and 558. The names are
    ''' 16 bytes apart, at 562, 578 and 594.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_IOT_EXT_1_FUNCIONALIDAD As Integer = 550
    Public Const DIRECCION_MEMORIA_IOT_EXT_1_ESTADO As Integer = 551
    Public Const DIRECCION_MEMORIA_IOT_EXT_1_TEMP As Integer = 552

    Public Const DIRECCION_MEMORIA_IOT_EXT_2_FUNCIONALIDAD As Integer = 554
    Public Const DIRECCION_MEMORIA_IOT_EXT_2_ESTADO As Integer = 555
    Public Const DIRECCION_MEMORIA_IOT_EXT_2_TEMP As Integer = 556

    Public Const DIRECCION_MEMORIA_IOT_EXT_3_FUNCIONALIDAD As Integer = 558
    Public Const DIRECCION_MEMORIA_IOT_EXT_3_ESTADO As Integer = 559
    Public Const DIRECCION_MEMORIA_IOT_EXT_3_TEMP As Integer = 560

    Public Const DIRECCION_MEMORIA_IOT_EXT_1_NOMBRE As Integer = 562
    Public Const DIRECCION_MEMORIA_IOT_EXT_2_NOMBRE As Integer = 578
    Public Const DIRECCION_MEMORIA_IOT_EXT_3_NOMBRE As Integer = 594

    Public Const DIRECCION_MEMORIA_IOT_HARDWARE As Integer = 610

    Public Const DIRECCION_MEMORIA_IOT_MINUTOS_ON As Integer = 611
    Public Const DIRECCION_MEMORIA_IOT_MINUTOS_OFF As Integer = 612
    Public Const DIRECCION_MEMORIA_IOT_PIN As Integer = 613
    Public Const DIRECCION_MEMORIA_IOT_PUK As Integer = 615
    ''' <summary>
    ''' These are start addresses. The field sizes follow from the gaps, for example 68 bytes
    ''' between the APN at 619 and the APN user at 687.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_IOT_APN_LARGO As Integer = 619
    Public Const DIRECCION_MEMORIA_IOT_USUARIO_APN As Integer = 687
    Public Const DIRECCION_MEMORIA_IOT_PASS_APN As Integer = 739

    Public Const DIRECCION_MEMORIA_AUTENTICACION As Integer = 791
    Public Const DIRECCION_MEMORIA_SERVER_MQTT_DIRECCION As Integer = 792
    Public Const DIRECCION_MEMORIA_SERVER_MQTT_PUERTO As Integer = 876
    Public Const DIRECCION_MEMORIA_SERVER_MQTT_USUARIO As Integer = 878
    Public Const DIRECCION_MEMORIA_SERVER_MQTT_PASS As Integer = 930
    Public Const DIRECCION_MEMORIA_SERVER_MQTT_RUTA_TOPIC As Integer = 982

    Public Const DIRECCION_MEMORIA_IOT_ENABLE_DRX As Integer = 1130
    Public Const DIRECCION_MEMORIA_IOT_DRX_EMTC_PAGING_TIME As Integer = 1131
    Public Const DIRECCION_MEMORIA_IOT_DRX_IOT_PAGING_TIME As Integer = 1132
    Public Const DIRECCION_MEMORIA_IOT_DRX_CYCLE_TIME As Integer = 1133
    Public Const DIRECCION_MEMORIA_IOT_ID_MQTT As Integer = 1134


#End Region

    ''' <summary>
    ''' Addresses from 1500 up, and the two near 65535, sit apart from the configuration block
    ''' above.
    ''' </summary>
    Public Const DIRECCION_MEMORIA_HW_VERSION_PERMANENTE As Integer = 1500
    Public Const DIRECCION_MEMORIA_NS_DESTELLADOR_PERMANENTE As Integer = 1502
    Public Const DIRECCION_MEMORIA_LOTE_WEEK As Integer = 1505
    Public Const DIRECCION_MEMORIA_LOTE_YEAR As Integer = 1506
    Public Const DIRECCION_MEMORIA_CONTADORES_MENSAJES_DIARIOS As Integer = 65478

#End Region

    ''' <summary>
    ''' Position 11 is where the data part of a frame begins, after the header bytes.
    ''' </summary>
    Public Const CTE_POSINI_DATOS_TRAMAS As Integer = 11
    Public Const DIRECCION_MEMORIA_PERMANENTE_TIPO_BATERIA As Integer = 65532


#Region "ZONAS HORARIAS"
    ''' <summary>
    ''' Clears the list before filling it, so repeated calls always leave the same 37 entries. They
    ''' are ordered from UTC -12:00 to UTC +14:00 and include the half-hour and 45-minute offsets.
    ''' Any error is shown to the user through MsgBoxOni.
    ''' </summary>
    Public Sub ListaZonasHorarias()
        Try
            mvarZonasHorarias.Clear()
            mvarZonasHorarias.Add("(UTC -12:00)")
            mvarZonasHorarias.Add("(UTC -11:00)")
            mvarZonasHorarias.Add("(UTC -10:00)")
            mvarZonasHorarias.Add("(UTC -09:30)")
            mvarZonasHorarias.Add("(UTC -09:00)")
            mvarZonasHorarias.Add("(UTC -08:00)")
            mvarZonasHorarias.Add("(UTC -07:00)")
            mvarZonasHorarias.Add("(UTC -06:00)")
            mvarZonasHorarias.Add("(UTC -05:00)")
            mvarZonasHorarias.Add("(UTC -04:00)")
            mvarZonasHorarias.Add("(UTC -03:30)")
            mvarZonasHorarias.Add("(UTC -03:00)")
            mvarZonasHorarias.Add("(UTC -02:00)")
            mvarZonasHorarias.Add("(UTC -01:00)")
            mvarZonasHorarias.Add("(UTC +00:00)")
            mvarZonasHorarias.Add("(UTC +01:00)")
            mvarZonasHorarias.Add("(UTC +02:00)")
            mvarZonasHorarias.Add("(UTC +03:00)")
            mvarZonasHorarias.Add("(UTC +04:00)")
            mvarZonasHorarias.Add("(UTC +04:30)")
            mvarZonasHorarias.Add("(UTC +05:00)")
            mvarZonasHorarias.Add("(UTC +05:30)")
            mvarZonasHorarias.Add("(UTC +05:45)")
            mvarZonasHorarias.Add("(UTC +06:00)")
            mvarZonasHorarias.Add("(UTC +06:30)")
            mvarZonasHorarias.Add("(UTC +07:00)")
            mvarZonasHorarias.Add("(UTC +08:00)")
            mvarZonasHorarias.Add("(UTC +08:45)")
            mvarZonasHorarias.Add("(UTC +09:00)")
            mvarZonasHorarias.Add("(UTC +09:30)")
            mvarZonasHorarias.Add("(UTC +10:00)")
            mvarZonasHorarias.Add("(UTC +10:30)")
            mvarZonasHorarias.Add("(UTC +11:00)")
            mvarZonasHorarias.Add("(UTC +12:00)")
            mvarZonasHorarias.Add("(UTC +12:45)")
            mvarZonasHorarias.Add("(UTC +13:00)")
            mvarZonasHorarias.Add("(UTC +14:00)")
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
#End Region

#Region "TRADUCCION MODO 4G"
    ''' <summary>
    ''' A SortedList keyed by the mode code, so entries are kept in key order whatever the order of
    ''' insertion.
    ''' </summary>
    Private lstModo4G As New SortedList(Of Integer, String)

    ''' <summary>
    ''' Does not clear the list first. A second call throws ArgumentException on the duplicate key
    ''' 2, and the empty Catch swallows it, leaving the 16 original entries unchanged.
    ''' </summary>
    Public Sub ListaModo4G()
        Try
            lstModo4G.Add(2, "Automatic")
            lstModo4G.Add(13, "GSM Only")
            lstModo4G.Add(14, "WCDMA Only")
            lstModo4G.Add(38, "LTE Only")
            lstModo4G.Add(59, "TDS-CDMA Only")
            lstModo4G.Add(9, "CDMA Only")
            lstModo4G.Add(10, "EVDO Only")
            lstModo4G.Add(19, "GSM+WCDMA Only")
            lstModo4G.Add(22, "CDMA+EVDO Only")
            lstModo4G.Add(48, "Any but LTE")
            lstModo4G.Add(60, "GSM+TDSCDMA Only")
            lstModo4G.Add(63, "GSM+WCDMA+TDSCDMA Only")
            lstModo4G.Add(67, "CDMA+EVDO+GSM+WCDMA+TDSCDMA Only")
            lstModo4G.Add(39, "GSM+WCDMA+LTE Only")
            lstModo4G.Add(51, "GSM+LTE Only")
            lstModo4G.Add(54, "WCDMA+LTE Only")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks the code up in the table built by ListaModo4G. For example, 38 returns "LTE Only",
    ''' while 1, or any code asked for before ListaModo4G has run, returns " - ".
    ''' </summary>
    Public Function ExtraerModo4G(ModoInt As Integer) As String
        Try
            If lstModo4G.ContainsKey(ModoInt) Then
                Return lstModo4G(ModoInt)
            Else
                Return " - "
            End If
        Catch ex As Exception
            Return " - "
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Integer fields, not constants, with red as 0 and green as 1.
    ''' </summary>
    Public CTE_COLOR_ROJO As Integer = 0
    Public CTE_COLOR_VERDE As Integer = 1

    ''' <summary>
    ''' True until code records that the first connection attempt has been made.
    ''' </summary>
    Public PRIMER_INTENTO_DE_CONEXION As Boolean = True


End Module
