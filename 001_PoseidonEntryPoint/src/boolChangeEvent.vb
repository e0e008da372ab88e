''' <summary>
''' Event hander to get detect status change.
''' </summary>
Public Class boolChangeEvent

#Region "Handle _Variable Change"
    ''' <summary>
    ''' Held as Object, so before the first set the getter's CBool(Nothing) gives False.
    ''' </summary>
    Private mValue As Object
#End Region
#Region "Create Event"
    Public Event VariableChanged(ByVal mvalue As Boolean)
    'Enclosing the event declaration within #Region and #End Region tags is 
    ' optional but recommended. Using #Region lets you expand and collapse the
    ' event declaration in the Visual Studio .NET code editor, keeping your 
    ' workspace less cluttered.
#End Region
#Region "Create Property"
    ''' <summary>
    ''' Variable to get the status changes.
    ''' </summary>
    Public Property Variable() As Boolean
        Get
            Return CBool(mValue)
        End Get
        Set(ByVal Value As Boolean)
            ' Raised on every set, even when the new value equals the old one.
            mValue = Value
            RaiseEvent VariableChanged(CBool(mValue))
        End Set
    End Property
#End Region
End Class
