''' <summary>
''' Starts the main form unless a same-named process is already running.
''' </summary>
Module mStartUp

    Sub main()

        ' 프로그램이 실행중이면 종료
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            MessageBox.Show("프로그램이 이미 실행중입니다!", "중복실행", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End
        Else
            Application.EnableVisualStyles()
            Application.Run(My.Forms.fmMain)
        End If

    End Sub

End Module
