' Fills and reads the public properties of a derived object by the column names given in their
' DataAware.PropertyAttribute, not by the property names. SetValue finds the property whose
' attribute column name matches the given name and stores the value after a null-tolerant
' conversion chosen by the property's type. getALLProperties collects each attributed property's
' column name and current value. Both rely on parse to turn a PropertyInfo into its column name,
' and an empty name means the property is left out.
Imports System.Reflection

Namespace ApplicationConfigSettings

    Public Class ObjectReflection
        Dim mSqlFormatter As clsSQLFormatter
        Sub New()
            mSqlFormatter = New clsSQLFormatter("sqlserver")
        End Sub
        ''' <summary>
        ''' Matching ignores case and surrounding spaces, so "TaxType " finds the property tagged
        ''' "taxtype". The loop stops at the first match, and a name with no match changes nothing.
        ''' </summary>
        Public Sub SetValue(ByVal propertyName As String, ByVal valueobj As Object)
            Dim type As Type = Me.GetType
            Dim pi As PropertyInfo
            For Each pi In type.GetProperties
                If pi.Name.Length > 0 Then
                    If LCase(Trim(parse(pi))) = LCase(Trim(propertyName)) Then
                        With pi
                            Select Case LCase(pi.PropertyType.FullName)
                                Case "system.int32"
                                    pi.SetValue(Me, clsSQLFormatter.iCheckNull(valueobj))

                                Case "system.string"
                                    pi.SetValue(Me, clsSQLFormatter.sCheckNull(valueobj))
                                Case "system.datetime"
                                    ' A DBNull date is not cast, so the property keeps its current
                                    ' value.
                                    If Not IsDBNull(valueobj) Then
                                        pi.SetValue(Me, CType(valueobj, Date))
                                    End If
                                Case "system.boolean"
                                    pi.SetValue(Me, CBool(clsSQLFormatter.sCheckNull(valueobj)))
                                Case "system.decimal"
                                    pi.SetValue(Me, clsSQLFormatter.decCheckNull(valueobj))
                                ' A property declared as DBNull is matched but never assigned.
                                Case "system.dbnull"
                                Case Else
                                    pi.SetValue(Me, clsSQLFormatter.sCheckNull(valueobj))
                            End Select
                        End With
                        Exit For
                    End If
                End If
            Next
        End Sub
        ''' <summary>
        ''' Returns clsobjectTypeRef items in the order GetProperties yields them, each holding the
        ''' column name and the value read from Me; properties whose parse result is empty are
        ''' skipped.
        ''' </summary>
        Public Function getALLProperties() As Collection
            Dim type As Type = Me.GetType
            Dim ptyName As String
            Dim pi As PropertyInfo
            Dim CurrentPropertyName As String

            Dim objCol As Collection
            objCol = New Collection

            Dim currentpropertyvalues As clsobjectTypeRef
            Dim ex As Exception
            Try
                For Each pi In type.GetProperties
                    If pi.Name.Length > 0 Then

                        CurrentPropertyName = parse(pi)
                        If CurrentPropertyName <> "" Then
                            currentpropertyvalues = New clsobjectTypeRef
                            With currentpropertyvalues
                                ptyName = CurrentPropertyName
                                .Name = CurrentPropertyName
                                .paramater = pi.GetValue(Me, Nothing)
                            End With
                            objCol.Add(currentpropertyvalues)
                        End If
                    End If
                Next
                Return objCol
            Catch ex
                ' ptyName is set just before GetValue, so a failing read adds its column name
                ' after the original message.
                Throw New Exception(ex.Message & " " & ptyName)
            End Try
        End Function

        Private Function parse(ByVal propInfo As PropertyInfo) As String
            Dim DbField As TimeSheetMagic.DataAware.PropertyAttribute
            Try
                ' Index 0 throws when the property carries no PropertyAttribute, and the Catch
                ' turns that into an empty name; an attribute with an empty ColumnName also gives
                ' an empty name.
                DbField = CType(propInfo.GetCustomAttributes(GetType(TimeSheetMagic.DataAware.PropertyAttribute), True)(0), TimeSheetMagic.DataAware.PropertyAttribute)
                If DbField.ColumnName <> "" Then
                    Return DbField.ColumnName

                End If
            Catch ex As Exception
                Return ""

            End Try
            Return ""
        End Function

    End Class

End Namespace
