Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Module modMDIMenu

    Public Sub setNewQue()

        cjrefresh()

        frmPro.Hide()
        Dim NumProCount As Short
        ' RegAlloc -1 means unregistered; once gtTnUsed returns 10 or more the supervisor screen
        ' opens instead.
        If gSuperRec.RegAlloc = -1 Then 'Unregistered
            NumProCount = 0
            If gtTnUsed(NumProCount) >= 10 Then
                MsgBox("Maximum Number of Unregistered Profiles Reached - You must now register the software", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Warning")
                SuperSet()
                Exit Sub
            End If
        End If

        If Not gUserRec.PresentQ Then
            MsgBox("New Questionnaire For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Access Denied")
        Else
            ' Only -1 or a positive RegAlloc opens the form; other values show nothing.
            Select Case gSuperRec.RegAlloc
                Case -1

                    MsgBox("Unregistered users will generate reports and graphs that contain built in random and non-constant errors." & Chr(13) & "After registration and from that time onwards all reports and graphs will be accurate.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Warning")

                    infmNewProfile()
                    PAction = 0
                    upfmNewPRec()
                    frmProfileDetails.Show()

                Case Is > 0
                    If CanAddProfiles() Then
                        infmNewProfile()
                        PAction = 0
                        upfmNewPRec()
                        frmProfileDetails.Show()
                    End If
            End Select
        End If


    End Sub

    Public Sub EndDALDAREL()
        ' A failed inactive-user update is reported and the database is still closed and the user
        ' record saved; any later error skips straight to End, so the program always terminates here.
        On Error GoTo UpdErr
        ' Users are marked inactive only after a login without a password error; the name is
        ' passed as a parameter, not spliced into the SQL. A report may have closed LSSDB, so it is
        ' opened again first.
        If LoginPasswordErr = 0 Then
            WaitToOpenDB(cpLSSDB)
            Dim sQue As String = "PARAMETERS [pUserName] Text ( 255 ); UPDATE [UserTable] SET [Active] = False WHERE [UserName] = [pUserName];"
            Dim qdUpd As dao.QueryDef = LSSDB.CreateQueryDef("", sQue)
            qdUpd.Parameters("pUserName").Value = Trim(gUserRec.UName)
            qdUpd.Execute()
        End If
SaveUser:
        On Error GoTo EndErr
        CloseDatabase()
        SaveNewUserRec(gUserRec)
EndErr:
        End
UpdErr:
        MsgBox("Unable to update user status: " & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Warning")
        Resume SaveUser
    End Sub


    Public Sub setPrintAnalysis()
        If Not gUserRec.PrintEnable Then
            MsgBox("Printing For " & Trim(gUserRec.UName) & " Disabled By Supervisor", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Access Denied")
        Else
            PrintFocus()
        End If
    End Sub


End Module
