''' <summary>
''' Lets the user set a login, a password and a backup database name, and keeps them as UserId,
''' Password and BackupDb in the settings file. Load fills the three fields from that file, with the
''' password run through Simple3Des Decoding. The select button seeds ReturnValueString with the
''' current name, opens fmDbList modally and copies ReturnValueString back, so the field keeps its
''' text if the dialog leaves that value alone. Save writes nothing when DatabaseNameSearch returns
''' False or throws, and it stores the password through Simple3Des Encoding.
''' </summary>
Public Class fmMain

    Private Sub fmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.txtUserId.Text = ReadIniValue("UserId")
        Me.txtPassword.Text = New Simple3Des().Decoding(ReadIniValue("Password"))
        Me.txtDbName.Text = ReadIniValue("BackupDb")
    End Sub

    Private Sub btnDbSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnDbSelect.Click
        BackupServerInitSetting(Me.txtUserId.Text, Me.txtPassword.Text)
        Inicontrol.ReturnValueString = Me.txtDbName.Text
        fmDbList.ShowDialog(Me)
        ' Under Mono a dialog that disposes itself, as fmDbList does, leaves its owner disabled.
        Me.Enabled = True
        Me.txtDbName.Text = Inicontrol.ReturnValueString
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        BackupServerInitSetting(Me.txtUserId.Text, Me.txtPassword.Text)
        Try
            If DatabaseNameSearch(BackupDbServer, Me.txtDbName.Text) = False Then
                MessageBox.Show("백업 DB를 찾을 수 없습니다.", "저장 에러", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DB 접속 에러", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End Try
        WriteIniValue("UserId", Me.txtUserId.Text)
        WriteIniValue("Password", New Simple3Des().Encoding(Me.txtPassword.Text))
        WriteIniValue("BackupDb", Me.txtDbName.Text)
        MessageBox.Show("설정이 저장되었습니다.", "저장", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
