Partial Public Class clsEUR
    Inherits clsDokument

#Region "Rubrike"
    ''' <summary>
    ''' Each field is named by rubric and part: RUBnPm holds part m of rubric n. Rubric 1 has parts
    ''' 1 to 4, rubric 2 has 1 to 5, rubric 3 has 1 to 2, rubrics 6 and 7 have 1 to 6, rubric 11 has
    ''' 1 to 7 and rubric 12 has 1 to 4. Rubrics 4, 5, 8, 9 and 10 have a single part.
    ''' </summary>
    Private _RUB1P1 As String = ""
    Private _RUB1P2 As String = ""
    Private _RUB1P3 As String = ""
    Private _RUB1P4 As String = ""
    ''' <summary>
    ''' Rubric 2 has five parts. Like every field here, each starts as "" so a freshly created form
    ''' yields empty text instead of Nothing.
    ''' </summary>
    Private _RUB2P1 As String = ""
    Private _RUB2P2 As String = ""
    Private _RUB2P3 As String = ""
    Private _RUB2P4 As String = ""
    Private _RUB2P5 As String = ""
    Private _RUB3P1 As String = ""
    Private _RUB3P2 As String = ""
    ''' <summary>
    ''' Rubrics 4 and 5 carry only P1, so code that walks parts by number must stop at P1 for them.
    ''' </summary>
    Private _RUB4P1 As String = ""
    Private _RUB5P1 As String = ""
    ''' <summary>
    ''' Rubrics 6 and 7 share the same six-part layout, so code that fills one can mirror the other
    ''' part for part.
    ''' </summary>
    Private _RUB6P1 As String = ""
    Private _RUB6P2 As String = ""
    Private _RUB6P3 As String = ""
    Private _RUB6P4 As String = ""
    Private _RUB6P5 As String = ""
    Private _RUB6P6 As String = ""
    Private _RUB7P1 As String = ""
    Private _RUB7P2 As String = ""
    Private _RUB7P3 As String = ""
    Private _RUB7P4 As String = ""
    Private _RUB7P5 As String = ""
    Private _RUB7P6 As String = ""
    ''' <summary>
    ''' Rubrics 8, 9 and 10 are single-part fields, like 4 and 5.
    ''' </summary>
    Private _RUB8P1 As String = ""
    Private _RUB9P1 As String = ""
    Private _RUB10P1 As String = ""
    ''' <summary>
    ''' Rubric 11 has seven parts, more than any other rubric in this class.
    ''' </summary>
    Private _RUB11P1 As String = ""
    Private _RUB11P2 As String = ""
    Private _RUB11P3 As String = ""
    Private _RUB11P4 As String = ""
    Private _RUB11P5 As String = ""
    Private _RUB11P6 As String = ""
    Private _RUB11P7 As String = ""
    ''' <summary>
    ''' Rubric 12 closes the set with four parts. That makes 39 string fields in all, on top of the
    ''' header fields that clsEUR inherits from clsDokument, such as BrojDokumenta, Datum and
    ''' Postupak.
    ''' </summary>
    Private _RUB12P1 As String = ""
    Private _RUB12P2 As String = ""
    Private _RUB12P3 As String = ""
    Private _RUB12P4 As String = ""

    ''' <summary>
    ''' Each property below has a getter that returns its backing field and a setter that stores the
    ''' value as given. Assigning Nothing therefore replaces the "" default, and later readers
    ''' receive Nothing.
    ''' </summary>
    Public Property RUB1P1() As String
        Get
            Return _RUB1P1
        End Get
        Set(ByVal value As String)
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
    ''' <summary>
    ''' Nothing in this class combines the parts of a rubric. Each part is read and written on its
    ''' own, so a caller that joins RUB2P1 to RUB2P5 into one line must skip empty parts itself.
    ''' </summary>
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
    Public Property RUB2P5() As String
        Get
            Return _RUB2P5
        End Get
        Set(ByVal value As String)
            _RUB2P5 = value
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
    Public Property RUB4P1() As String
        Get
            Return _RUB4P1
        End Get
        Set(ByVal value As String)
            _RUB4P1 = value
        End Set
    End Property
    Public Property RUB5P1() As String
        Get
            Return _RUB5P1
        End Get
        Set(ByVal value As String)
            _RUB5P1 = value
        End Set
    End Property
    ''' <summary>
    ''' The rubric 6 properties map one to one onto _RUB6P1 to _RUB6P6, and setting one part never
    ''' touches another.
    ''' </summary>
    Public Property RUB6P1() As String
        Get
            Return _RUB6P1
        End Get
        Set(ByVal value As String)
            _RUB6P1 = value
        End Set
    End Property
    Public Property RUB6P2() As String
        Get
            Return _RUB6P2
        End Get
        Set(ByVal value As String)
            _RUB6P2 = value
        End Set
    End Property
    Public Property RUB6P3() As String
        Get
            Return _RUB6P3
        End Get
        Set(ByVal value As String)
            _RUB6P3 = value
        End Set
    End Property
    Public Property RUB6P4() As String
        Get
            Return _RUB6P4
        End Get
        Set(ByVal value As String)
            _RUB6P4 = value
        End Set
    End Property
    Public Property RUB6P5() As String
        Get
            Return _RUB6P5
        End Get
        Set(ByVal value As String)
            _RUB6P5 = value
        End Set
    End Property
    Public Property RUB6P6() As String
        Get
            Return _RUB6P6
        End Get
        Set(ByVal value As String)
            _RUB6P6 = value
        End Set
    End Property
    ''' <summary>
    ''' Rubric 7 follows the same one-to-one mapping as rubric 6. The two rubrics are independent,
    ''' so copying between them is up to the caller.
    ''' </summary>
    Public Property RUB7P1() As String
        Get
            Return _RUB7P1
        End Get
        Set(ByVal value As String)
            _RUB7P1 = value
        End Set
    End Property
    Public Property RUB7P2() As String
        Get
            Return _RUB7P2
        End Get
        Set(ByVal value As String)
            _RUB7P2 = value
        End Set
    End Property
    Public Property RUB7P3() As String
        Get
            Return _RUB7P3
        End Get
        Set(ByVal value As String)
            _RUB7P3 = value
        End Set
    End Property
    Public Property RUB7P4() As String
        Get
            Return _RUB7P4
        End Get
        Set(ByVal value As String)
            _RUB7P4 = value
        End Set
    End Property
    Public Property RUB7P5() As String
        Get
            Return _RUB7P5
        End Get
        Set(ByVal value As String)
            _RUB7P5 = value
        End Set
    End Property
    Public Property RUB7P6() As String
        Get
            Return _RUB7P6
        End Get
        Set(ByVal value As String)
            _RUB7P6 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB8P1 begins the run of single-part rubrics that ends with RUB10P1.
    ''' </summary>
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
    ''' <summary>
    ''' The seven rubric 11 parts are independent pass-throughs, with no check of length or content.
    ''' </summary>
    Public Property RUB11P1() As String
        Get
            Return _RUB11P1
        End Get
        Set(ByVal value As String)
            _RUB11P1 = value
        End Set
    End Property
    Public Property RUB11P2() As String
        Get
            Return _RUB11P2
        End Get
        Set(ByVal value As String)
            _RUB11P2 = value
        End Set
    End Property
    Public Property RUB11P3() As String
        Get
            Return _RUB11P3
        End Get
        Set(ByVal value As String)
            _RUB11P3 = value
        End Set
    End Property
    Public Property RUB11P4() As String
        Get
            Return _RUB11P4
        End Get
        Set(ByVal value As String)
            _RUB11P4 = value
        End Set
    End Property
    Public Property RUB11P5() As String
        Get
            Return _RUB11P5
        End Get
        Set(ByVal value As String)
            _RUB11P5 = value
        End Set
    End Property
    Public Property RUB11P6() As String
        Get
            Return _RUB11P6
        End Get
        Set(ByVal value As String)
            _RUB11P6 = value
        End Set
    End Property
    Public Property RUB11P7() As String
        Get
            Return _RUB11P7
        End Get
        Set(ByVal value As String)
            _RUB11P7 = value
        End Set
    End Property
    ''' <summary>
    ''' RUB12P1 to RUB12P4 are the last parts exposed. A new part needs both a field initialised to
    ''' "" above and a matching property here; without the initialiser, its value starts as Nothing.
    ''' </summary>
    Public Property RUB12P1() As String
        Get
            Return _RUB12P1
        End Get
        Set(ByVal value As String)
            _RUB12P1 = value
        End Set
    End Property
    Public Property RUB12P2() As String
        Get
            Return _RUB12P2
        End Get
        Set(ByVal value As String)
            _RUB12P2 = value
        End Set
    End Property
    Public Property RUB12P3() As String
        Get
            Return _RUB12P3
        End Get
        Set(ByVal value As String)
            _RUB12P3 = value
        End Set
    End Property
    Public Property RUB12P4() As String
        Get
            Return _RUB12P4
        End Get
        Set(ByVal value As String)
            _RUB12P4 = value
        End Set
    End Property
#End Region

End Class
