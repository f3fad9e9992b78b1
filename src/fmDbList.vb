''' <summary>
''' A dialog that, on load, fills a list with database names from BackupDbServer and, on Select,
''' writes the chosen name to Inicontrol.ReturnValueString before disposing itself.
''' </summary>
Public Class fmDbList

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub fmDbList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim list As List(Of String) = DatabaseNameList(BackupDbServer)
            For Each item As String In list
                Me.lstDbList.Items.Add(item)
            Next
        Catch ex As Exception
            ' On a lookup failure the form stays open with an empty list, so Select can only show
            ' the no-selection message.
            MessageBox.Show(ex.Message, "DB 접속 에러", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnSelect.Click
        ' With no selection, the dialog stays open and ReturnValueString keeps its previous value.
        If Me.lstDbList.SelectedIndex < 0 Then
            MessageBox.Show("DB가 선택되지 않았습니다.", "필수 선택 에러", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        Inicontrol.ReturnValueString = Me.lstDbList.SelectedItem.ToString
        ' Cancel also disposes, but without writing ReturnValueString.
        Me.Dispose()
    End Sub
End Class
