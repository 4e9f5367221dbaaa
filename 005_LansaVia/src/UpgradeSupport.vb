''' <summary>
''' Holds one DAO DBEngine instance shared by code within this assembly.
''' </summary>
Module UpgradeSupport
    Friend DAODBEngine_definst As New DAO.DBEngine
End Module
