' Shared helpers for the Access databases behind the program and for plain string checks. cnSet
' and getContactName open OleDb connections from Constanta.cConStr with a Jet database password
' clause appended. RefreshLinkedAccessTable opens an ADODB connection from Constanta.cConStr alone
' and repoints linked tables to files under Constanta.cDataPath. getContactName looks up a name by
' mobile number in tbContacts, while isUnicode and InstanceCount work only on the strings passed
' in. No state is kept between calls: each method opens its own connection, except cnSet, which
' opens the one the caller owns.
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.Common
Imports System.Data.OleDb

Imports System.Windows.Forms


Public Class General

    ''' <summary>
    ''' Opens the caller's connection only when it is Closed or Broken, so it can be called before
    ''' each use; a connection in any other state is left as it is, connection string included.
    ''' </summary>
    Public Shared Sub cnSet(ByRef cn As OleDbConnection)

        If cn.State = ConnectionState.Closed Or cn.State = ConnectionState.Broken Then
            ' The connection string is rebuilt from Constanta.cConStr on every reopen, so a change
            ' to cConStr takes effect at the next reopen.
            cn.ConnectionString = Constanta.cConStr & ";Jet OLEDB:Database Password = YOUR_DB_PASSWORD"
            cn.Open()
        End If

    End Sub

    ''' <summary>
    ''' Returns the contact name stored for an exact mobile number match in tbContacts, or "???"
    ''' when no row matches or the name is empty. It opens and closes its own connection on each
    ''' call.
    ''' </summary>
    Public Shared Function getContactName(stNo As String) As String

        Dim result As String
        result = "???"

        Dim resultX As String

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        Dim cnStr As String = Constanta.cConStr & ";JET OLEDB:database password=YOUR_DB_PASSWORD"
        Dim stSQL As String = ""

        cn.ConnectionString = cnStr
        cn.Open()

        ' OleDb binds ? placeholders by position, not by name, so the "@fstMobileNo" label only
        ' documents the parameter. The number is compared as given, with no trimming or
        ' reformatting here.
        stSQL = "SELECT fstContactName FROM tbContacts WHERE fstMobileNo=?"

        cm.CommandText = stSQL
        ' A Nothing number is sent as "", which matches only rows whose number is empty.
        cm.Parameters.AddWithValue("@fstMobileNo", If(stNo, ""))
        cm.Connection = cn

        ' ExecuteScalar gives the first column of the first row, or Nothing when no row matches;
        ' & "" turns that and a null name into "", and these empty cases keep "???".
        resultX = cm.ExecuteScalar & ""

        If Not String.IsNullOrEmpty(resultX) Then

            result = resultX

        End If

        cn.Close()
        cm.Dispose()

        Return result

    End Function

    ''' <summary>
    ''' Reports whether any character has a UTF-16 code above 255, i.e. outside the Latin-1 range:
    ''' "café" gives False (é is 233) and "€5" gives True (€ is 8364). An empty string gives False,
    ''' and the loop stops at the first such character.
    ''' </summary>
    Public Shared Function isUnicode(ByVal stMsg As String) As Boolean

        Dim stLen As Integer = stMsg.Length
        Dim i As Integer = 0
        Dim stChar As String = ""
        Dim bUnicode As Boolean = False

        ' Mid is 1-based, hence the loop from 1 to the length.
        For i = 1 To stLen
            stChar = Mid(stMsg, i, 1)
            If AscW(stChar) > 255 Then
                bUnicode = True
                Exit For
            End If
        Next

        Return bUnicode

    End Function


    ''' <summary>
    ''' Repoints linked tables to .mdb files in Constanta.cDataPath, choosing the file by table
    ''' name. Message tables go to dbSMSBox.mdb, contact and group tables to dbContacts.mdb, and
    ''' settings, template, variable and error tables to dbSettings.mdb. The remaining names go to
    ''' dbTemp, dbOthers or dbInternal. Tables that are not links, or whose names are not listed,
    ''' are left unchanged. Any error is shown in a critical message box instead of being thrown.
    ''' </summary>
    Public Shared Sub RefreshLinkedAccessTable()
        Try

            Dim objADOXCat As New ADOX.Catalog
            Dim objADOTable As New ADOX.Table
            Dim cn As New ADODB.Connection
            Dim newPath As String

            ' Setting the Connection
            newPath = Constanta.cDataPath

            cn.ConnectionString = Constanta.cConStr
            cn.Open()

            ' The ADOX catalog reads its Tables collection through this open ADODB connection.
            objADOXCat.ActiveConnection = cn


            For Each objADOTable In objADOXCat.Tables
                ' Type and name are compared upper-cased, so names match in any case. The listed
                ' names all differ, so each table matches at most one check.
                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBCONCAT" Then
                    ' Setting Jet OLEDB:Link Datasource moves the link to the given file; the
                    ' linked table keeps its name.
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBINBOX" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBOUTBOX" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBOUTBOXSCD" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBOUTBOXITEMS" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBFAILED" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBDRAFT" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBSENDRETRY" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBSENT" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSMSBox.mdb"
                End If


                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBCONTACTS" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbContacts.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBCONTACTSUNSUB" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbContacts.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBGROUPS" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbContacts.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBGROUPMEMBERS" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbContacts.mdb"
                End If


                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBAUTOREPLY" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSettings.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBGSETTINGS" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSettings.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBERROR" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSettings.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBTEMPLATES" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSettings.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBVARIABLES" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbSettings.mdb"
                End If

                ' This name starts with TR rather than TB, and the check matches only that
                ' spelling, in any case.
                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TRGROUPMEMBERSTEMP" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbTemp.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBSETUP" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbOthers.mdb"
                End If

                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBAUTOREG" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbOthers.mdb"
                End If


                If UCase(objADOTable.Type) = "LINK" And UCase(objADOTable.Name) = "TBINTERNALCONTACTS" Then
                    objADOTable.Properties("Jet OLEDB:Link Datasource").Value = newPath & "dbInternal.mdb"
                End If

            Next
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
        End Try

    End Sub

    ''' <summary>
    ''' Counts non-overlapping occurrences: Split cuts the text at each match, giving one more piece
    ''' than there are matches, and UBound is that count minus one. "a,b,,c" with "," splits into
    ''' four pieces, so the result is 3; "aaa" with "aa" gives 1.
    ''' </summary>
    Public Shared Function InstanceCount(ByVal StringToSearch As String, ByVal StringToFind As String) As Long
        ' Len is converted to Boolean, so an empty or Nothing search string skips the count and
        ' the function returns its default of 0.
        If Len(StringToFind) Then
            InstanceCount = UBound(Split(StringToSearch, StringToFind))
        End If
    End Function

End Class
