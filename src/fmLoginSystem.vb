Imports System.Data.OleDb
Imports ADODB

Public Class fmLoginSystem

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim cmd As New OleDbCommand
        Dim dbCon As New OleDbConnection
        Dim pass As String = ""

        ' Reads the one stored password from tbGSettings, closing the connection before comparing.
        dbCon.ConnectionString = Constanta.cConStr
        dbCon.Open()
        cmd.Connection = dbCon
        cmd.CommandText = "SELECT IIF(ISNULL(fstPassword),'',fstPassword) AS fstPassword FROM tbGSettings"
        pass = CType(cmd.ExecuteScalar, String)
        cmd.Dispose()
        dbCon.Close()

        ' Nothing, or '' from a null column, skips the check. Both success branches close this
        ' form and then show fmMainController.
        If String.IsNullOrEmpty(pass) Then
            Me.Close()
            fmMainController.Show()
        ElseIf pass = txtPassword.Text Then
            Me.Close()
            fmMainController.Show()
        Else
            ' A wrong password leaves this form open and the main form unshown.
            MsgBox("Invalid password!", MsgBoxStyle.Critical, "Warning")
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel records cblCanceld and closes both this form and fmMainController.
        cblCanceld = True
        Me.Close()
        fmMainController.Close()
    End Sub

    Private Sub fmLoginSystem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        txtPassword.Focus()
    End Sub

    ''' <summary>
    ''' Focus is set both on load and on GotFocus, so typing goes straight to the password box.
    ''' </summary>
    Private Sub fmLoginSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtPassword.Focus()
    End Sub
End Class
