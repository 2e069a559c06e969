Partial Public Class clsCMR
    Inherits clsDokument

#Region "Rubrike"
    ''' <summary>
    ''' Each backing field starts as an empty string, so a fresh clsCMR reads "" from every RUB
    ''' property rather than Nothing. A caller that assigns Nothing gets Nothing back, because no
    ''' setter here replaces it. The names follow RUBnPm, with n running from 1 to 24 without gaps
    ''' and m counting parts from 1. Numbers 1 and 2 have four parts, 3 and 16 have three, 4, 14 and
    ''' 21 have two, and every other number has one, making 37 fields in all.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB1P4 As String = ""
    Private _RUB2P1 As String = ""
    Private _RUB2P2 As String = ""
    Private _RUB2P3 As String = ""
    Private _RUB2P4 As String = ""
    ''' <summary>
    ''' Number 3 stops at P3 here, while clsCT2 carries P1 to P6 under the same number. A RUB name
    ''' shared by the two classes therefore does not imply the same part count, and code that
    ''' handles both must check each class on its own.
    ''' </summary>
    Private _RUB3P1 As String = ""
    Private _RUB3P2 As String = ""
    Private _RUB3P3 As String = ""
    Private _RUB4P1 As String = ""
    Private _RUB4P2 As String = ""
    Private _RUB5P1 As String = ""
    Private _RUB6P1 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB8P1 As String = ""
    Private _RUB9P1 As String = ""
    Private _RUB10P1 As String = ""
    Private _RUB11P1 As String = ""
    Private _RUB12P1 As String = ""
    Private _RUB13P1 As String = ""
    ''' <summary>
    ''' Number 14 brings back the multi-part pattern after the single-part numbers 5 to 13. Each
    ''' part is a separate field and property, with no array or collection behind them, so adding a
    ''' part means writing out both a new field and a matching property like these.
    ''' </summary>
    Private _RUB14P1 As String = ""
    Private _RUB14P2 As String = ""
    Private _RUB15P1 As String = ""
    Private _RUB16P1 As String = ""
    Private _RUB16P2 As String = ""
    Private _RUB16P3 As String = ""
    Private _RUB17P1 As String = ""
    Private _RUB18P1 As String = ""
    Private _RUB19P1 As String = ""
    Private _RUB20P1 As String = ""
    Private _RUB21P1 As String = ""
    Private _RUB21P2 As String = ""
    Private _RUB22P1 As String = ""
    Private _RUB23P1 As String = ""
    ''' <summary>
    ''' This is the last field. Every field in this block is instance state, so two clsCMR objects
    ''' never share values through these members.
    ''' </summary>
    Private _RUB24P1 As String = ""

    ''' <summary>
    ''' Every property in this region is a plain pass-through. Get returns the backing field, and
    ''' Set overwrites it with no trimming, length check, validation or change notification. Any
    ''' formatting or limits on the text must therefore be applied by the caller before assignment.
    ''' </summary>
    Public Property RUB1P1() As String
        Get
            Return _RUB1P1
        End Get
        Set(ByVal value As String)
            ' The value is stored as given, and .NET strings are immutable. Only a new assignment
            ' through this setter can change what the field holds.
            _RUB1P1 = value
        End Set
    End Property
    Public Property RUB1P2() As String
        Get
            Return _RUB1P2
        End Get
        Set(ByVal value As String)
            _RUB1P2 = value
        End Set
    End Property
    Public Property RUB1P3() As String
        Get
            Return _RUB1P3
        End Get
        Set(ByVal value As String)
            _RUB1P3 = value
        End Set
    End Property
    Public Property RUB1P4() As String
        Get
            Return _RUB1P4
        End Get
        Set(ByVal value As String)
            _RUB1P4 = value
        End Set
    End Property
    Public Property RUB2P1() As String
        Get
            Return _RUB2P1
        End Get
        Set(ByVal value As String)
            _RUB2P1 = value
        End Set
    End Property
    Public Property RUB2P2() As String
        Get
            Return _RUB2P2
        End Get
        Set(ByVal value As String)
            _RUB2P2 = value
        End Set
    End Property
    Public Property RUB2P3() As String
        Get
            Return _RUB2P3
        End Get
        Set(ByVal value As String)
            _RUB2P3 = value
        End Set
    End Property
    Public Property RUB2P4() As String
        Get
            Return _RUB2P4
        End Get
        Set(ByVal value As String)
            _RUB2P4 = value
        End Set
    End Property
    Public Property RUB3P1() As String
        Get
            Return _RUB3P1
        End Get
        Set(ByVal value As String)
            _RUB3P1 = value
        End Set
    End Property
    Public Property RUB3P2() As String
        Get
            Return _RUB3P2
        End Get
        Set(ByVal value As String)
            _RUB3P2 = value
        End Set
    End Property
    Public Property RUB3P3() As String
        Get
            Return _RUB3P3
        End Get
        Set(ByVal value As String)
            _RUB3P3 = value
        End Set
    End Property
    Public Property RUB4P1() As String
        Get
            Return _RUB4P1
        End Get
        Set(ByVal value As String)
            _RUB4P1 = value
        End Set
    End Property
    Public Property RUB4P2() As String
        Get
            Return _RUB4P2
        End Get
        Set(ByVal value As String)
            _RUB4P2 = value
        End Set
    End Property
    ''' <summary>
    ''' From RUB5P1 through RUB13P1 each number has only a P1 property, so there is no P2 or higher
    ''' to read or set for these numbers.
    ''' </summary>
    Public Property RUB5P1() As String
        Get
            Return _RUB5P1
        End Get
        Set(ByVal value As String)
            _RUB5P1 = value
        End Set
    End Property
    Public Property RUB6P1() As String
        Get
            Return _RUB6P1
        End Get
        Set(ByVal value As String)
            _RUB6P1 = value
        End Set
    End Property
    Public Property RUB7P1() As String
        Get
            Return _RUB7P1
        End Get
        Set(ByVal value As String)
            _RUB7P1 = value
        End Set
    End Property
    Public Property RUB8P1() As String
        Get
            Return _RUB8P1
        End Get
        Set(ByVal value As String)
            _RUB8P1 = value
        End Set
    End Property
    Public Property RUB9P1() As String
        Get
            Return _RUB9P1
        End Get
        Set(ByVal value As String)
            _RUB9P1 = value
        End Set
    End Property
    Public Property RUB10P1() As String
        Get
            Return _RUB10P1
        End Get
        Set(ByVal value As String)
            _RUB10P1 = value
        End Set
    End Property
    Public Property RUB11P1() As String
        Get
            Return _RUB11P1
        End Get
        Set(ByVal value As String)
            _RUB11P1 = value
        End Set
    End Property
    Public Property RUB12P1() As String
        Get
            Return _RUB12P1
        End Get
        Set(ByVal value As String)
            _RUB12P1 = value
        End Set
    End Property
    Public Property RUB13P1() As String
        Get
            Return _RUB13P1
        End Get
        Set(ByVal value As String)
            _RUB13P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB14P1 and RUB14P2 are separate properties with no link between them. Setting one leaves
    ''' the other unchanged, and neither is derived from the other.
    ''' </summary>
    Public Property RUB14P1() As String
        Get
            Return _RUB14P1
        End Get
        Set(ByVal value As String)
            _RUB14P1 = value
        End Set
    End Property
    Public Property RUB14P2() As String
        Get
            Return _RUB14P2
        End Get
        Set(ByVal value As String)
            _RUB14P2 = value
        End Set
    End Property
    Public Property RUB15P1() As String
        Get
            Return _RUB15P1
        End Get
        Set(ByVal value As String)
            _RUB15P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB16P1 to RUB16P3 form one of the two three-part groups in this class; the other is number
    ''' 3. The three are written and read independently.
    ''' </summary>
    Public Property RUB16P1() As String
        Get
            Return _RUB16P1
        End Get
        Set(ByVal value As String)
            _RUB16P1 = value
        End Set
    End Property
    Public Property RUB16P2() As String
        Get
            Return _RUB16P2
        End Get
        Set(ByVal value As String)
            _RUB16P2 = value
        End Set
    End Property
    Public Property RUB16P3() As String
        Get
            Return _RUB16P3
        End Get
        Set(ByVal value As String)
            _RUB16P3 = value
        End Set
    End Property
    Public Property RUB17P1() As String
        Get
            Return _RUB17P1
        End Get
        Set(ByVal value As String)
            _RUB17P1 = value
        End Set
    End Property
    Public Property RUB18P1() As String
        Get
            Return _RUB18P1
        End Get
        Set(ByVal value As String)
            _RUB18P1 = value
        End Set
    End Property
    Public Property RUB19P1() As String
        Get
            Return _RUB19P1
        End Get
        Set(ByVal value As String)
            _RUB19P1 = value
        End Set
    End Property
    Public Property RUB20P1() As String
        Get
            Return _RUB20P1
        End Get
        Set(ByVal value As String)
            _RUB20P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB21P1 and RUB21P2 are the last two-part pair. Every number after 21 has a single part.
    ''' </summary>
    Public Property RUB21P1() As String
        Get
            Return _RUB21P1
        End Get
        Set(ByVal value As String)
            _RUB21P1 = value
        End Set
    End Property
    Public Property RUB21P2() As String
        Get
            Return _RUB21P2
        End Get
        Set(ByVal value As String)
            _RUB21P2 = value
        End Set
    End Property
    Public Property RUB22P1() As String
        Get
            Return _RUB22P1
        End Get
        Set(ByVal value As String)
            _RUB22P1 = value
        End Set
    End Property
    Public Property RUB23P1() As String
        Get
            Return _RUB23P1
        End Get
        Set(ByVal value As String)
            _RUB23P1 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB24P1 is the highest number in this class. With it, the class exposes 37 RUB properties,
    ''' one for each backing field above.
    ''' </summary>
    Public Property RUB24P1() As String
        Get
            Return _RUB24P1
        End Get
        Set(ByVal value As String)
            _RUB24P1 = value
        End Set
    End Property
#End Region

End Class
