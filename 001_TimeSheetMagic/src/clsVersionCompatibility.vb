''' <summary>
''' Brings an older database schema up to date. CheckBackwardsCompatibility creates tblTax and
''' tblFieldData when they are missing; only when tblTax was created in this call does it also add
''' PrintedorSent to tblProjects and fill that column's nulls. Each step appends a Success or Failed
''' line to mStringResults for callers to read, and exceptions inside each step are caught rather
''' than thrown.
''' </summary>
Public Class clsVersionCompatibility
    Private mdb As clsDatalink = My.Application.DataLink
    Dim mRunAlterCommand As Boolean = False
    Public mStringResults As String = ""

    Public Sub CheckBackwardsCompatibility()
        If Not mdb.Datalayer.CheckTableExists("tblTax") Then createTaxTable()
        If Not mdb.Datalayer.CheckTableExists("tblFieldData") Then createFieldData()
        ' A database that already had tblTax skips the tblProjects change entirely.
        If mRunAlterCommand Then updatetblProjects()
    End Sub

    Private Sub createFieldData()
        Try
            Dim sqlstring As String = "CREATE TABLE tblFieldData"
            sqlstring &= "(FieldId string not null Primary Key, FieldValueStr1 string null, FieldValueStr2 string null, FieldValueStr3 string null, FieldValueInt4 integer null,  FieldValueDec5 decimal null, FieldValueDate6 DateTime)"
            mdb.Datalayer.updatedt(sqlstring)
            mStringResults = mStringResults & "Creating FieldData - Success" & vbCrLf
        Catch ex As Exception
            mStringResults = mStringResults & "Creating FieldData - Failed" & vbCrLf
        End Try
    End Sub

    Private Sub createTaxTable()
        Try
            Dim sqlstring As String = "CREATE TABLE tblTax"
            ' TaxEnabled is five characters, enough for "False", which fits clsTax storing the
            ' flag as Boolean text.
            sqlstring &= "(TaxID integer not null Primary Key, TaxName string null, TaxType string null, TaxValue Currency null, TaxEnabled string(5) not null, TaxNumber String null, TaxOther String null)"
            mdb.Datalayer.updatedt(sqlstring)
            mRunAlterCommand = True
            mStringResults = mStringResults & "Creating TaxTable - Success" & vbCrLf
        Catch ex As Exception
            mStringResults = mStringResults & "Creating Tax - Failed" & vbCrLf
        End Try
    End Sub

    Private Sub updatetblProjects()
        Dim sqlstring As String
        Try
            sqlstring = "Alter Table tblProjects"
            sqlstring &= " Add PrintedorSent string(5) NOT NULL DEFAULT 'FALSE'"
            mdb.Datalayer.updatedt(sqlstring)
            mStringResults = mStringResults & "Updating Projects - Success" & vbCrLf
        Catch ex As Exception
            mStringResults = mStringResults & "Updating Projects - Failed" & vbCrLf
        End Try
        ' This update runs even if the ALTER failed, and it sets "False" on any rows whose
        ' PrintedorSent is still null.
        Try
            sqlstring = "UPDATE tblProjects"
            sqlstring &= " SET PrintedorSent = 'False'"
            sqlstring &= " WHERE printedorSent is null "
            mdb.Datalayer.updatedt(sqlstring)
            mStringResults = mStringResults & "Updating Projects data - Success" & vbCrLf
        Catch ex As Exception
            mStringResults = mStringResults & "Inserting Projects Defaults - Failed" & vbCrLf
        End Try
    End Sub
End Class
