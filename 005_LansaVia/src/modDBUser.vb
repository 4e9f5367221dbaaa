Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Module modDBUser
    '*************************************************************************
    '= FUNCTION: UserExists()        DATE: 7 May 2002
    '= Passed a string U, returns true if the string is exists as a UserName in the database
    '*************************************************************************
    Public Function UserExists(ByVal U As String) As Boolean
        Dim U2 As dao.Recordset
        Dim SQL As String

        '=== grab the users name from the User Table
        SQL = "SELECT [UserName],[Active] from [UserTable] " & "WHERE [UserName] ='" & Replace(U, "'", "''") & "';"
        U2 = LSSDB.OpenRecordset(SQL)
        If U2.EOF Then
            UserExists = False
        Else
            UserExists = True
        End If
        U2.Close()

        ' special case: master password
        If U = "MASTER_PASSWORD_PLACEHOLDER" Then
            UserExists = True
            cjU = "MASTER_PASSWORD_PLACEHOLDER"
        End If


    End Function
    '=========================================================================
    '= PROCEDURE: updtUserList()      DATE: 22 April 2002
    '= Updates all users, accesses the DB
    '=========================================================================
    Public Sub updtUserList()
        Dim U As dao.Recordset
        Dim tdf As dao.TableDef
        Dim SQL As String

        '=== not multi-user - don't display
        With frmManagement.lstUser
            ' In single-user mode the list is hidden and left as it is.
            If gSuperRec.MultiUser = False Then
                .Visible = False
            Else

                '=== clear exisiting list
                .Redraw = False
                .Clear()

                '=== load user names
                SQL = "SELECT [UserName] from [UserTable];"
                U = LSSDB.OpenRecordset(SQL)

                '=== if no-one in db (ie messed around with the db net tool) leave sub
                If U.EOF Then
                    U.Close()
                    .Redraw = True
                    .Visible = True
                    Exit Sub
                End If

                '=== load new list
                Do While U.EOF = False
                    .AddItem(U.Fields("UserName").Value)
                    ' Each new item is the last one, at index ListCount - 1, and gets indent 0
                    ' plus the same list image.
                    .set_Indent(.ListCount - 1, 0)
                    .set_Image(.ListCount - 1, VB6.IPictureToImage(mdiDALDAREL.imlListImage.ListImages(6).Picture))
                    U.MoveNext()
                Loop
                U.Close()

                ' The system colour for the window background, so the list follows the user's
                ' theme.
                .BackColor = System.Drawing.SystemColors.Window
                .Redraw = True
                .Visible = True

            End If
        End With

    End Sub

End Module
