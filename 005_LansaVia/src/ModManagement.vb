' Holds shared codes for update types, password fields and login modes, and totals the allocation
' of every user listed in UserTable. getSumAllocated reads each stored name, trims it, fetches
' that user's record through getSelUserRec and adds its UAllocation to the total.
Option Strict Off
Option Explicit On

Imports dao
Imports System.Math

Module ModManagement
	
	Public Const cpSupervisor As Short = 2
    Public UpdateType As Short
    Public PropUserName As String
    Public Const cpTeamUpdate As Short = 0
    Public Const cpUserName As Short = 4
	Public Const cpRegUpdate As Short = 0
	Public Const cpUNormUpdate As Short = 1
	Public Const cpUserPassword As Short = 0
	Public Const cpSuperPassword As Short = 1
	Public Const cpNewSuperPassword As Short = 2
	Public Const cpConfirmSuperPassword As Short = 3
	Public Const cpNewUserPassword As Short = 6
	Public Const cpConfirmUserPassword As Short = 5
	Public Const cpnUpdates As Short = 10

    Public Const cpUserLogin As Short = 0
    Public Const cpSupervisorLogin As Short = 1
    Public Const cpSupervisorPasswordChange As Short = 2
    Public Const cpWWWcymeon As String = "http://www.lssupdates.example"
    Public Const cpgWWWUpdate As String = "/cgibin/codegen.asp?"
	Public Const cpgWWWDefault As String = "/default.asp"
	
	Public CJCount21 As Object
	Public CJCount22 As Object
	Public CJCount23 As Object
	
	Public Function getSumAllocated() As Short
		Dim sumAlloc As Short
		Dim userName As String
		Dim nURec As UserRecord
		Dim sQue As String
        Dim SelDupQue As DAO.Recordset

        sQue = "SELECT [UserName] from [UserTable];"
        SelDupQue = LSSDB.OpenRecordset(sQue)
		
		' An empty table skips the loop and returns zero, and the recordset is closed in either
		' case.
		sumAlloc = 0
		If SelDupQue.EOF Then
            'No user in table
		Else
            Do While Not SelDupQue.EOF

                userName = Trim(SelDupQue.Fields("UserName").Value)
                nURec = getSelUserRec(userName)
                ' The running total is a Short, so allocations summing past 32767 raise an
                ' overflow error instead of returning.
                sumAlloc = sumAlloc + nURec.UAllocation
                SelDupQue.MoveNext()

            Loop
        End If

        SelDupQue.Close()

        getSumAllocated = sumAlloc

    End Function
End Module
