' Builds INSERT, UPDATE and DELETE statements for an object by reading attributes through
' reflection. The constructor rejects an object whose type has no ClassAttribute. It then takes
' the table name from that attribute and sorts the mapped properties into key and value columns
' once. Each As...SQL call afterwards reads current values from the object it is given, using
' those fixed column lists. Values and column names in SET and WHERE clauses pass through the
' application's shared SQL formatter.
Option Strict On
Imports System.Reflection
Imports System.Text

Namespace DataAware
Public Class SqlGenerator

    Private mTableName As String
    Private mKeyCols As List(Of DataKeyProperty)
    Private mValueCols As List(Of DataProperty)
    Private Shared NL As String = Environment.NewLine

    Public Sub New(ByVal o As Object)
        If Not IsDataAwareClass(o) Then
            Throw New NotDataAwareClassException
        End If

        mKeyCols = New List(Of DataKeyProperty)
        mValueCols = New List(Of DataProperty)

        mTableName = GetTableName(o)
        BuildColumns(o)
    End Sub

    ''' <summary>
    ''' Properties for which DataProperty.Parse returns Nothing are not columns. Only an object
    ''' whose exact runtime type is DataKeyProperty counts as a key; any other DataProperty,
    ''' including a subclass of DataKeyProperty, goes to the value columns.
    ''' </summary>
    Private Sub BuildColumns(ByVal o As Object)
        Dim p As PropertyInfo
        Dim dp As DataProperty

        For Each p In o.GetType.GetProperties()
            dp = DataProperty.Parse(p)
            If dp IsNot Nothing Then
                If dp.GetType Is GetType(DataKeyProperty) Then
                    mKeyCols.Add(CType(dp, DataKeyProperty))
                Else
                    mValueCols.Add(dp)
                End If
            End If
        Next
    End Sub

    Public Function AsInsertSQL(ByVal o As Object) As String
        Dim s As New StringBuilder
        s.Append(String.Format("INSERT INTO {0}{1} ", mTableName, NL))
        s.Append("(")

        ' The insertable keys join a copy of the value columns that both loops below walk, so
        ' column names and values come out in matching order and mValueCols stays as built.
        Dim cols As New List(Of DataProperty)(mValueCols)
        For Each i As DataKeyProperty In mKeyCols
            If i.IsInsertable Then cols.Add(i)
        Next

        ' First-item flag, so a comma goes only between entries: columns A and B give "(A, B)".
        Dim typingList As Boolean = True
        For Each dp As DataProperty In cols
            If Not typingList Then
                s.Append(", ")
            End If

            s.Append(dp.ColumnName)

            typingList = False
        Next
        s.AppendLine(")")
        s.Append("VALUES")

        typingList = True
        s.Append("(")
        For Each dp As DataProperty In cols
            If Not typingList Then
                s.Append(", ")
            End If

            With My.Application.SqlFormatter
                ' Each value is read from o at call time and formatted by the shared SQL
                ' formatter, in the same order as the column names above.
                s.Append(.objFormat(dp.GetValue(o)))
            End With
            typingList = False
        Next
        s.AppendLine(")")

        Return s.ToString

    End Function

    ''' <summary>
    ''' Value columns are always set, but key columns join the SET list only when updateable. Every
    ''' key column goes into the WHERE clause.
    ''' </summary>
    Public Function AsUpdateSQL(ByVal o As Object) As String
        Dim s As New StringBuilder
        s.Append(String.Format("UPDATE {0}{1} SET", mTableName, NL))

        For Each dp As DataProperty In mValueCols
            s.Append(AsValueSetter(dp.ColumnName, dp.GetValue(o)))
        Next

        For Each kp As DataKeyProperty In mKeyCols
            If kp.IsUpdateable Then
                s.Append(AsValueSetter(kp.ColumnName, kp.GetValue(o)))
            End If
        Next
        ' Each setter ends with a comma and a newline, so the last setter's comma is cut here: " a
        ' = 1,\n b = 2,\n" becomes " a = 1,\n b = 2\n" before WHERE is appended.
        RemoveTrailingChar(s, ",")

        s.Append("WHERE")
        For Each kp As DataKeyProperty In mKeyCols
            s.Append(AsWhereClause(kp.ColumnName, kp.GetValue(o)))
        Next
        ' Removes the AND after the last key condition and keeps its trailing space and newline.
        RemoveTrailingChar(s, "AND")
        Return s.ToString
    End Function

    Public Function AsDeleteSQL(ByVal o As Object) As String
        Dim s As New StringBuilder
        s.AppendLine(String.Format("DELETE FROM {0}", mTableName))

        s.Append("WHERE")
        ' Every key column is matched, whatever its insertable or updateable setting.
        For Each kp As DataProperty In mKeyCols
            s.Append(AsWhereClause(kp.ColumnName, kp.GetValue(o)))
        Next
        RemoveTrailingChar(s, "AND")
        Return s.ToString
    End Function

    Private Function AsValueSetter(ByVal col As String, ByVal val As Object) As Object
        Dim NL As String = Environment.NewLine
        Dim SQLformat As clsSQLFormatter = My.Application.SqlFormatter
        Return (String.Format(" {0} = {1},{2}", SQLformat.BracketsItem(col), SQLformat.objFormat(val), NL))
    End Function

    Private Function AsWhereClause(ByVal col As String, ByVal val As Object) As Object
        Dim NL As String = Environment.NewLine
        Dim SQLformat As clsSQLFormatter = My.Application.SqlFormatter
        Return String.Format(" {0} = {1} AND {2}", SQLformat.BracketsItem(col), SQLformat.objFormat(val), NL)
    End Function

    ''' <summary>
    ''' Scans backward from just before the final character and deletes only the nearest match, so
    ''' earlier matches such as other setters' commas are kept. If there is no match, the builder is
    ''' left unchanged.
    ''' </summary>
    Private Sub RemoveTrailingChar(ByRef sb As StringBuilder, ByVal remove As String)
        For n As Integer = sb.Length - 1 - remove.Length To 0 Step -1
            If sb.ToString.Substring(n, remove.Length) = remove Then
                sb.Remove(n, remove.Length)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the first ClassAttribute found, inherited ones included, and throws if the type has
    ''' none.
    ''' </summary>
    Private Shared Function GetTableName(ByVal obj As Object) As String
        For Each o As Object In obj.GetType.GetCustomAttributes(GetType(ClassAttribute), True)
            Dim a As ClassAttribute = CType(o, ClassAttribute)
            Return a.TableName
        Next
        Throw New Exception("Table name not specified in DataAwareClass attribute")
    End Function

    Private Shared Function IsDataAwareClass(ByVal obj As Object) As Boolean
        Dim t As Type = obj.GetType
        For Each o In t.GetCustomAttributes(GetType(ClassAttribute), True)
            Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' On a match, colName receives the ColumnName of the first PropertyAttribute found, inherited
    ''' ones included; otherwise colName is left as passed in.
    ''' </summary>
    Private Shared Function IsDataAwareColumn(ByVal prop As PropertyInfo, ByRef colName As String) As Boolean
        Dim a() As PropertyAttribute = CType(prop.GetCustomAttributes(GetType(PropertyAttribute), True), PropertyAttribute())
        If a.Length > 0 Then
            colName = a(0).ColumnName
            Return True
        Else
            Return False
        End If
    End Function
End Class

Public Class NotDataAwareClassException
    Inherits System.Exception
End Class
End Namespace
