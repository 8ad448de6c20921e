' Reads and writes single key values in a Windows INI file through the ANSI kernel32
' profile-string API. The caller sets the path first, then calls READ or WRITE. Each copies its
' arguments into the section, key and value fields, which the private workers read instead of
' taking parameters. Both workers first check that the file exists, showing a message box and
' failing if it does not, so neither path ever creates a new file.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO
Imports System.Windows.Forms

Public Class INI_RW

    ''' <summary>
    ''' Set only through propSetFilePath; when it is never set, File.Exists receives Nothing and
    ''' reports the file missing.
    ''' </summary>
    Private fldFilePath As String

    ''' <summary>
    ''' These fields carry the current call's arguments to the workers, so calls that overlap on one
    ''' instance overwrite each other's values.
    ''' </summary>
    Private cvSection As String
    Private cvKey As String
    Private cvValue As String

    ' Class for manipulating entries in an Initialisation File
    Public WriteOnly Property propSetFilePath() As String
        Set(ByVal Value As String)
            fldFilePath = Value
        End Set
    End Property
    'API  For getting values from IniFiles 
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32
    ''' <summary>
    ''' A second binding of the same entry point that takes integers, so zeros pass as null
    ''' pointers; with all three null, the API flushes its cached copy of the named file.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Int32, ByVal lpKeyName As Int32, ByVal lpString As Int32, ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' Returns the worker's value and then clears the field; a failed file check yields an empty
    ''' string.
    ''' </summary>
    Public Function READ(ByVal pSection As String, ByVal pKey As String) As String

        Try
            cvSection = pSection
            cvKey = pKey

            If sMtdReadINI() = True Then
                READ = cvValue
                cvValue = ""
            Else
                READ = ""
                cvValue = ""
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function WRITE(ByVal pSection As String, ByVal pKey As String, ByVal pValue As String) As Boolean

        Try
            cvSection = pSection
            cvKey = pKey
            cvValue = pValue

            If sMtdWriteINI() = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Private Function sMtdReadINI() As Boolean
        Try

            Dim ReturnedString As StringBuilder
            Dim intSize As Int32

            If fMtdCheckFile() = True Then
                Try
                    ReturnedString = New StringBuilder(256)
                    intSize = GetPrivateProfileString(cvSection, _
                    cvKey, "", ReturnedString, ReturnedString.Capacity, fldFilePath)
                    ' The API returns the count of characters copied, so Left trims to it; values
                    ' longer than the 255 characters the buffer holds come back cut short.
                    If intSize > 0 Then
                        cvValue = Left(ReturnedString.ToString, intSize)
                    End If
                    sMtdReadINI = True
                Catch ex As Exception
                    sMtdReadINI = False
                End Try
            Else
                sMtdReadINI = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function sMtdWriteINI() As Boolean

        Try
            If fMtdCheckFile() = True Then
                Try
                    sMtdWriteINI = (WritePrivateProfileString(cvSection, cvKey, cvValue, fldFilePath) <> 0)
                    ' Runs after every write attempt, so the change reaches the disk instead of
                    ' staying in the system's cache.
                    FlushPrivateProfileString(0, 0, 0, fldFilePath)
                Catch ex As Exception
                    sMtdWriteINI = False
                End Try
            Else
                sMtdWriteINI = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function fMtdCheckFile() As Boolean
        Try
            fMtdCheckFile = True

            If File.Exists(fldFilePath) = False Then
                MessageBox.Show("File " & fldFilePath & " not found !!")
                fMtdCheckFile = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
