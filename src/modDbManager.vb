Imports System.Data.SqlClient

Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common


Module modDbManager

    ''' <summary>
    ''' Set by BackupServerInitSetting; the functions below take their server as an argument instead
    ''' of reading this.
    ''' </summary>
    Public BackupDbServer As Server

    Sub BackupServerInitSetting(ByVal userid As String, ByVal userps As String)
        BackupDbServer = New Server

        Try
            ' Uses SQL Server authentication; a Nothing user id or password is sent as an empty
            ' string.
            BackupDbServer.ConnectionContext.LoginSecure = False ' 무조건 False 로 sa 로그인 시켜야 함
            BackupDbServer.ConnectionContext.Login = IIf(IsNothing(userid), "", userid)
            BackupDbServer.ConnectionContext.Password = IIf(IsNothing(userps), "", userps)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Collects every database name except master, model, msdb and tempdb, in collection order; an
    ''' empty list if only those exist.
    ''' </summary>
    Function DatabaseNameList(ByRef paraSvr As Server) As List(Of String)
        Dim backlt As New List(Of String)

        Try
            Dim dbList As DatabaseCollection
            dbList = paraSvr.Databases
            Dim index As Integer
            For index = 0 To dbList.Count - 1

                If dbList(index).Name = "master" Then
                ElseIf dbList(index).Name = "model" Then
                ElseIf dbList(index).Name = "msdb" Then
                ElseIf dbList(index).Name = "tempdb" Then

                Else
                    backlt.Add(dbList(index).Name)
                End If

            Next

        Catch ex As Exception
            Throw
        Finally
            ' On a rethrown error the caller gets the exception, so this assignment only reaches
            ' callers on success.
            DatabaseNameList = backlt
        End Try


    End Function

    ''' <summary>
    ''' Stops at the first exact name match; returns False for an empty collection or no match.
    ''' </summary>
    Function DatabaseNameSearch(ByRef paraSvr As Server, ByVal dbName As String) As Boolean
        Dim reval As Boolean = False

        Try
            Dim dbList As DatabaseCollection
            dbList = paraSvr.Databases

            Dim index As Integer
            For index = 0 To dbList.Count - 1

                If dbList(index).Name = dbName Then

                    reval = True
                    Exit For

                End If
            Next

        Catch ex As Exception
            Throw
        End Try


        DatabaseNameSearch = reval
    End Function


End Module
