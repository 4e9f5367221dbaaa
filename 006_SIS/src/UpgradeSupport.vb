' Holds one DAO database engine, created once and shared across the assembly.
Option Explicit On 

Option Strict On

Friend Module UpgradeSupport
	#Region "Upgrade Support "
   Friend DAODBEngine_definst As New DAO.DBEngine
	#End Region 
End Module
