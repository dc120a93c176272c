''' <summary>
''' Declares shared enumerations for weight units, volume units and a three-state status, plus
''' DeviceList, a mutable record for one device and its latest readings: identity, state, weight,
''' dimensions, eight code strings, platform, pieces, network link and model. Every property simply
''' reads or writes its backing field, with no validation or conversion. Status, UnitMeasure and
''' Model are stored as Integer rather than as the enum types, so callers cast in both directions.
''' Constructing a DeviceList also creates a WebService.Connection, which only gets sized arrays and
''' joins the polling list if WebService.GetConfiguration has already loaded a configuration.
''' </summary>
Module GlobalConstants

  ''' <summary>
  ''' The underlying values are 0 and 1, so a new DeviceList reads UnitMeasure 0, the same number as
  ''' GR, until a caller sets it.
  ''' </summary>
  Public Enum UM
    GR = 0
    KG = 1
  End Enum

  ''' <summary>
  ''' The values are numbered 0 to 3 in the order MM, CM, DM, MT; nothing in this module converts
  ''' between them, so any scaling of Length, Width, Height or Volume is left to the caller.
  ''' </summary>
  Public Enum UM_VOL
    MM = 0
    CM = 1
    DM = 2
    MT = 3
  End Enum

  ''' <summary>
  ''' DeviceList.Status is a plain Integer whose default 0 equals OFF numerically; values outside 0
  ''' to 2 are not rejected anywhere here.
  ''' </summary>
  Public Enum STATUS
    OFF = 0
    PAUSE = 1
    ACTIVE = 2
  End Enum

  Public Class DeviceList

    ''' <summary>
    ''' UNKNOWN is 0, which is also the default of the Integer behind Model, so an instance whose
    ''' Model was never set reads as UNKNOWN when cast to this enum.
    ''' </summary>
    Public Enum DEVICE_MODEL
      UNKNOWN = 0
      SW22 = 1
      LA688 = 2
      LA800 = 3
      LA809 = 4
      LA6SP = 5
    End Enum

    ''' <summary>
    ''' The connection is created at construction, so a DeviceList built before
    ''' WebService.GetConfiguration has found its ini file holds a Connection with empty params and
    ''' values arrays that no manager ever polls.
    ''' </summary>
    Public Sub New()
      Me.WebService = New WebService.Connection
    End Sub

    Private local_id As Integer
    Private local_name As String
    Private local_status As Integer
    Private local_unitMeasure As Integer
    Private local_snapshotUrl As String
    Private local_connectionStatus As Integer
    Private local_progressive As Integer
    Private local_weightNumber As Integer
    Private local_net As Decimal
    Private local_tare As Decimal
    Private local_length As Decimal
    Private local_width As Decimal
    Private local_height As Decimal
    Private local_volume As Decimal
    Private local_code_1 As String
    Private local_code_2 As String
    Private local_code_3 As String
    Private local_code_4 As String
    Private local_code_5 As String
    Private local_code_6 As String
    Private local_code_7 As String
    Private local_code_8 As String
    Private local_platform As Integer
    Private local_pieces As Decimal
    Private local_pmu As Decimal
    ''' <summary>
    ''' Backs the Network property despite its name; it starts as Nothing and this class never
    ''' creates one.
    ''' </summary>
    Private local_networkPort As NetworkConnection
    Private local_model As Integer
    ''' <summary>
    ''' Store and SendMessages default to False and UserMessages to Nothing until a caller assigns
    ''' them.
    ''' </summary>
    Private local_store As Boolean
    Private local_sendMessages As Boolean
    Private local_userMessages As String
    Private _WebService As WebService.Connection

    ''' <summary>
    ''' Assigning another Connection replaces only this reference; the previous one stays in the
    ''' manager list it joined in its own constructor.
    ''' </summary>
    Public Property WebService() As WebService.Connection
      Get
        Return _WebService
      End Get
      Set(ByVal value As WebService.Connection)
        _WebService = value
      End Set
    End Property

    Public Property [Store]() As Boolean
      Get
        Return local_store
      End Get
      Set(ByVal value As Boolean)
        local_store = value
      End Set
    End Property

    Public Property [SendMessages]() As Boolean
      Get
        Return local_sendMessages
      End Get
      Set(ByVal value As Boolean)
        local_sendMessages = value
      End Set
    End Property

    Public Property [UserMessages]() As String
      Get
        Return local_userMessages
      End Get
      Set(ByVal value As String)
        local_userMessages = value
      End Set
    End Property

    Public Property [ID]() As Integer
      Get
        Return local_id
      End Get
      Set(ByVal value As Integer)
        local_id = value
      End Set
    End Property

    Public Property [Name]() As String
      Get
        Return local_name
      End Get
      Set(ByVal value As String)
        local_name = value
      End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted, so keeping the value within STATUS is up to the caller.
    ''' </summary>
    Public Property [Status]() As Integer
      Get
        Return local_status
      End Get
      Set(ByVal value As Integer)
        local_status = value
      End Set
    End Property

    ''' <summary>
    ''' Nothing here checks the value against UM, so the caller must store 0 or 1 itself if it
    ''' follows that enum.
    ''' </summary>
    Public Property [UnitMeasure]() As Integer
      Get
        Return local_unitMeasure
      End Get
      Set(ByVal value As Integer)
        local_unitMeasure = value
      End Set
    End Property

    Public Property [SnapshotUrl]() As String
      Get
        Return local_snapshotUrl
      End Get
      Set(ByVal value As String)
        local_snapshotUrl = value
      End Set
    End Property

    ''' <summary>
    ''' Only callers set this value; nothing in this class updates it from Network or WebService.
    ''' </summary>
    Public Property [ConnectionStatus]() As Integer
      Get
        Return local_connectionStatus
      End Get
      Set(ByVal value As Integer)
        local_connectionStatus = value
      End Set
    End Property

    Public Property [Progressive]() As Integer
      Get
        Return local_progressive
      End Get
      Set(ByVal value As Integer)
        local_progressive = value
      End Set
    End Property

    Public Property [WeightNumber]() As Integer
      Get
        Return local_weightNumber
      End Get
      Set(ByVal value As Integer)
        local_weightNumber = value
      End Set
    End Property

    ''' <summary>
    ''' Net and Tare are kept separately and no gross value is computed here, so a caller needing
    ''' one must add them itself.
    ''' </summary>
    Public Property [Net]() As Decimal
      Get
        Return local_net
      End Get
      Set(ByVal value As Decimal)
        local_net = value
      End Set
    End Property

    Public Property [Tare]() As Decimal
      Get
        Return local_tare
      End Get
      Set(ByVal value As Decimal)
        local_tare = value
      End Set
    End Property

    Public Property [Length]() As Decimal
      Get
        Return local_length
      End Get
      Set(ByVal value As Decimal)
        local_length = value
      End Set
    End Property

    Public Property [Width]() As Decimal
      Get
        Return local_width
      End Get
      Set(ByVal value As Decimal)
        local_width = value
      End Set
    End Property

    Public Property [Height]() As Decimal
      Get
        Return local_height
      End Get
      Set(ByVal value As Decimal)
        local_height = value
      End Set
    End Property

    ''' <summary>
    ''' Volume is not derived from Length, Width and Height; each is set on its own, so a caller
    ''' changing a dimension must also update Volume if the two should agree.
    ''' </summary>
    Public Property [Volume]() As Decimal
      Get
        Return local_volume
      End Get
      Set(ByVal value As Decimal)
        local_volume = value
      End Set
    End Property

    ''' <summary>
    ''' Code_1 through Code_8 are eight independent strings that start as Nothing rather than an
    ''' empty string, so readers should check for Nothing before using them.
    ''' </summary>
    Public Property [Code_1]() As String
      Get
        Return local_code_1
      End Get
      Set(ByVal value As String)
        local_code_1 = value
      End Set
    End Property

    Public Property [Code_2]() As String
      Get
        Return local_code_2
      End Get
      Set(ByVal value As String)
        local_code_2 = value
      End Set
    End Property

    Public Property [Code_3]() As String
      Get
        Return local_code_3
      End Get
      Set(ByVal value As String)
        local_code_3 = value
      End Set
    End Property

    Public Property [Code_4]() As String
      Get
        Return local_code_4
      End Get
      Set(ByVal value As String)
        local_code_4 = value
      End Set
    End Property

    Public Property [Code_5]() As String
      Get
        Return local_code_5
      End Get
      Set(ByVal value As String)
        local_code_5 = value
      End Set
    End Property

    Public Property [Code_6]() As String
      Get
        Return local_code_6
      End Get
      Set(ByVal value As String)
        local_code_6 = value
      End Set
    End Property

    Public Property [Code_7]() As String
      Get
        Return local_code_7
      End Get
      Set(ByVal value As String)
        local_code_7 = value
      End Set
    End Property

    Public Property [Code_8]() As String
      Get
        Return local_code_8
      End Get
      Set(ByVal value As String)
        local_code_8 = value
      End Set
    End Property

    Public Property [Platform]() As Integer
      Get
        Return local_platform
      End Get
      Set(ByVal value As Integer)
        local_platform = value
      End Set
    End Property

    ''' <summary>
    ''' Pieces and Pmu are Decimal, so fractional values are stored unchanged.
    ''' </summary>
    Public Property [Pieces]() As Decimal
      Get
        Return local_pieces
      End Get
      Set(ByVal value As Decimal)
        local_pieces = value
      End Set
    End Property

    Public Property [Pmu]() As Decimal
      Get
        Return local_pmu
      End Get
      Set(ByVal value As Decimal)
        local_pmu = value
      End Set
    End Property

    Public Property [Network]() As NetworkConnection
      Get
        Return local_networkPort
      End Get
      Set(ByVal value As NetworkConnection)
        local_networkPort = value
      End Set
    End Property

    ''' <summary>
    ''' Stored as Integer, so comparisons with DEVICE_MODEL need a cast, for example
    ''' CInt(DEVICE_MODEL.LA800), which is 3.
    ''' </summary>
    Public Property [Model]() As Integer
      Get
        Return local_model
      End Get
      Set(ByVal value As Integer)
        local_model = value
      End Set
    End Property

  End Class

End Module
