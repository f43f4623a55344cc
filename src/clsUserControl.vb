''' <summary>
''' The object a UserControl1 card binds to: its heading, name and two contacts.
''' </summary>
Public Class clsUserControl
    Implements System.ComponentModel.INotifyPropertyChanged

#Region "Global Declaration"
    ''' <summary>
    ''' Backing fields for the four properties; the constructor writes them directly, and the
    ''' setters write them only through SetValue.
    ''' </summary>
    Private _strHeading As String
    Private _strName1 As String
    Private _strContact1 As String
    Private _strContact2 As String
#End Region

#Region "Event"
    ''' <summary>
    ''' Raised by SetValue after the field holds the new value, so a handler that reads the property
    ''' back sees the new text.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
#End Region

    ''' <summary>
    ''' Fields are set directly, so construction raises no PropertyChanged; a Nothing argument is
    ''' stored as given.
    ''' </summary>
    Public Sub New(ByVal heading As String, ByVal name1 As String, ByVal contact1 As String, ByVal contact2 As String)
        _strHeading = heading
        _strName1 = name1
        _strContact1 = contact1
        _strContact2 = contact2
    End Sub

#Region "Property"
    Public Property Heading() As String
        Get
            Return _strHeading
        End Get
        Set(ByVal value As String)
            SetValue(_strHeading, value, "Heading")
        End Set
    End Property

    Public Property Name1() As String
        Get
            Return _strName1
        End Get
        Set(ByVal value As String)
            SetValue(_strName1, value, "Name1")
        End Set
    End Property

    Public Property Contact1() As String
        Get
            Return _strContact1
        End Get
        Set(ByVal value As String)
            SetValue(_strContact1, value, "Contact1")
        End Set
    End Property

    Public Property Contact2() As String
        Get
            Return _strContact2
        End Get
        Set(ByVal value As String)
            SetValue(_strContact2, value, "Contact2")
        End Set
    End Property

    ''' <summary>
    ''' Stores value and raises PropertyChanged, only when it differs from what is stored.
    ''' </summary>
    Private Sub SetValue(ByRef field As String, ByVal value As String, ByVal propertyName As String)
        ' VB string equality treats Nothing and "" as equal, so setting "" over Nothing, or the
        ' reverse, stores nothing and raises no event.
        If field = value Then Return
        ' field is ByRef, so this writes the caller's backing field, e.g. _strName1 for the Name1
        ' setter.
        field = value
        ' Raised only after the store, so handlers never read the old value back.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
#End Region
End Class
