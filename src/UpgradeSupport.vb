' Keeps one shared DAO database engine instance for use across the program.
Option Strict Off
Option Explicit On
Module UpgradeSupport
	Friend DAODBEngine_definst As New DAO.DBEngine
End Module
