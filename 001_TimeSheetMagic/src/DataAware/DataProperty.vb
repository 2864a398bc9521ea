' Pairs a mapped property's PropertyInfo with its PropertyAttribute so callers can read column
' names and values from an object. Parse picks the descriptor class by name: it strips "Attribute"
' from the attribute's type name and prefixes "Data", so KeyPropertyAttribute yields
' DataKeyProperty.
Imports System.Reflection

Namespace DataAware
Public Class DataProperty

    Private mDataAttribute As PropertyAttribute
    Private mPropertyInfo As PropertyInfo
    Private mColumnName As String
    Private mPropertyName As String

    Sub New(ByVal att As PropertyAttribute, ByVal pInfo As PropertyInfo)
        mColumnName = att.ColumnName
        mPropertyName = pInfo.Name
        mDataAttribute = att
        mPropertyInfo = pInfo
    End Sub

    ''' <summary>
    ''' Any exception from the getter, such as one raised by passing an object of the wrong type,
    ''' yields Nothing, so a failed read looks the same as a null value.
    ''' </summary>
    Public Overridable Function GetValue(ByVal o As Object) As Object
        Try
            Return mPropertyInfo.GetValue(o, Nothing)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public ReadOnly Property DataAttribute() As PropertyAttribute
        Get
            Return mDataAttribute
        End Get
    End Property

    Public ReadOnly Property PropertyInfo() As PropertyInfo
        Get
            Return mPropertyInfo
        End Get
    End Property

    Public ReadOnly Property ColumnName() As String
        Get
            Return mColumnName
        End Get
    End Property

    Public ReadOnly Property PropertyName() As String
        Get
            Return mPropertyName
        End Get
    End Property

    Public Shared Function Parse(ByVal prop As PropertyInfo) As DataProperty
        Dim att As PropertyAttribute
        Try
            ' A property without a mapping attribute gives an empty array, and indexing it throws,
            ' which the Catch turns into Nothing.
            att = prop.GetCustomAttributes(GetType(PropertyAttribute), True)(0)
        Catch ex As Exception
            Return Nothing
        End Try

        If att Is Nothing Then Return Nothing

        Dim ts As String = Replace(att.GetType().Name(), "Attribute", "")

        Dim t As Type
        Try
            ' The lowercase namespace prefix depends on the case-insensitive lookup, and the type
            ' found needs a constructor taking the attribute and the PropertyInfo.
            t = Type.GetType("timesheetmagic.DataAware.Data" & ts, True, True)
        Catch ex As Exception
            Throw New Exception("Data Property type could not be found", ex)
        End Try

        Dim args() As Object = {att, prop}
        Return Activator.CreateInstance(t, args)
    End Function
End Class
End Namespace
