' Abstract base giving each game object a name, a description and a class-name string, with change
' notification through INotifyPropertyChanged. Name and Description start as empty strings and
' their setters raise nothing; subclasses call NotifyPropertyChanged, where CallerMemberName
' supplies the calling property's name if none is passed.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
''' <summary>
''' A basic object which has the properties
''' key (as a string),
''' name, and 
''' description.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class clsGameObject
    Implements INotifyPropertyChanged

    Public MustOverride ReadOnly Property className As String

#Region "Class Variables"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected s_name As String = ""
    Protected s_description As String = ""
#End Region

#Region "Class Properties"

    Public Overridable Property Name As String
        Get
            Return s_name
        End Get
        Set(value As String)
            s_name = value
        End Set
    End Property

    Public Overridable Property Description As String
        Get
            Return s_description
        End Get
        Set(value As String)
            s_description = value
        End Set
    End Property
#End Region

#Region "Methods"


    ''' <summary>
    ''' Objects display as their Name, for example in list controls.
    ''' </summary>
    Public Overrides Function toString() As String
        Return Me.Name
    End Function

    Protected Sub NotifyPropertyChanged(<CallerMemberName> Optional propertyName As String = Nothing)

        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

#End Region

End Class
