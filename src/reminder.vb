''' <summary>
''' Holds one reminder record as eleven private fields, each exposed through a read/write property
''' that stores and returns the value unchanged, with no validation. ToString gives only the text,
''' and ToArray packs every field into an object array in declaration order.
''' </summary>
Public Class reminder
    ''' <summary>
    ''' Every field starts at zero or an empty string, so a new instance reads as all zeros with
    ''' empty text until its properties are set.
    ''' </summary>
    Private iIndex As Integer = 0
    Private sRectype As String = ""
    ''' <summary>
    ''' Byte fields hold only 0 to 255, so a caller converting a larger number to pass it in gets an
    ''' overflow before the setter runs.
    ''' </summary>
    Private bDateType As Byte = 0
    Private bMonth As Byte = 0
    Private bDay As Byte = 0
    ''' <summary>
    ''' Year is an Integer, unlike the Byte fields, so it can hold a four-digit year.
    ''' </summary>
    Private iYear As Integer = 0
    Private bRepeat As Byte = 0
    Private bWeekDay As Byte = 0
    Private bNotice As Byte = 0
    Private bRecall As Byte = 0
    Private sText As String = ""


    Public Property index() As Integer
        Get
            Return iIndex
        End Get
        Set(ByVal Value As Integer)
            iIndex = Value
        End Set
    End Property

    Public Property recType() As String
        Get
            Return sRectype
        End Get
        Set(ByVal Value As String)
            sRectype = Value
        End Set
    End Property

    Public Property dateType() As Byte
        Get
            Return bDateType
        End Get
        Set(ByVal Value As Byte)
            bDateType = Value
        End Set
    End Property

    Public Property month() As Byte
        Get
            Return bMonth
        End Get
        Set(ByVal Value As Byte)
            bMonth = Value
        End Set
    End Property

    Public Property day() As Byte
        Get
            Return bDay
        End Get
        Set(ByVal Value As Byte)
            bDay = Value
        End Set
    End Property

    Public Property year() As Integer
        Get
            Return iYear
        End Get
        Set(ByVal Value As Integer)
            iYear = Value
        End Set
    End Property

    Public Property repeat() As Byte
        Get
            Return bRepeat
        End Get
        Set(ByVal Value As Byte)
            bRepeat = Value
        End Set
    End Property

    Public Property weekDay() As Byte
        Get
            Return bWeekDay
        End Get
        Set(ByVal Value As Byte)
            bWeekDay = Value
        End Set
    End Property

    Public Property notice() As Byte
        Get
            Return bNotice
        End Get
        Set(ByVal Value As Byte)
            bNotice = Value
        End Set
    End Property

    Public Property recall() As Byte
        Get
            Return bRecall
        End Get
        Set(ByVal value As Byte)
            bRecall = value
        End Set
    End Property

    Public Property text() As String
        Get
            Return sText
        End Get
        Set(ByVal Value As String)
            sText = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns only the text, so a list control showing reminders displays the text alone.
    ''' </summary>
    Public Overrides Function ToString() As String
        ToString = sText
    End Function

    ''' <summary>
    ''' Element positions follow field order, index at 0 through text at 10; inserting a field
    ''' shifts every position after it for callers reading by index.
    ''' </summary>
    Public Function ToArray() As Array
        ToArray = New Object() {iIndex, sRectype, bDateType, bMonth, bDay, iYear, bRepeat, bWeekDay, bNotice, bRecall, sText}
    End Function

End Class
