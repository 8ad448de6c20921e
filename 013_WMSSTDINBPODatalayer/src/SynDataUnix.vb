' Declares a class with no members, so it holds no state and offers no behaviour beyond what every
' object has.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer

Public Class SynDataUnix

End Class
