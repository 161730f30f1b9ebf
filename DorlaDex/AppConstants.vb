''' <summary>
''' Holds application-wide constants (validation patterns, a wait message, the application title)
''' and helpers that format phone numbers and treat a file path as a key whose presence is checked
''' or removed. IsAvailable and Release handle the empty key themselves and pass any other key to
''' the System.IO.File helpers.
''' </summary>
Public Module AppConstants

    Private defaultText As String = String.Empty
    Private firstText As String = ResourceStrings.GetString(-1516740703)
    Private secondText As String = ResourceStrings.GetString(-1516740714)

    Public NotInheritable Class StringTriple
        Private m_Second As String
        Private m_First As String
        Private m_Third As String

        Public Sub New(ByVal first As String, ByVal second As String, ByVal third As String)
            m_First = first
            m_Second = second
            m_Third = third
        End Sub
    End Class

    ''' <summary>
    ''' Matches a US number written as (555) 123-4567; the two patterns below match zip codes such
    ''' as 12345 or 12345-6789 and UK postcodes such as SW1A 1AA.
    ''' </summary>
    Public Const gUSAPhoneFormat As String = "\(\d{3}\) \d{3}-\d{4}"
    Public Const gUSAZipformat As String = "\d{5}(-\d{4})?"
    Public Const gUKPoscode As String = "[A-Za-z]{1,2}\d[A-Za-z\d]? \d[A-Za-z]{2}"
    Public Const gWaitMessage As String = "Please wait..."
    Public ReadOnly gApplicationName As String = My.Application.Info.Title

    ''' <summary>
    ''' Lays the digits of a stored phone number out in the pattern; a number without digits is
    ''' returned as stored.
    ''' </summary>
    Public Function FormatPhoneNumber(ByVal number As String, ByVal pattern As String) As String
        ' Strips every non-digit, so (555) 123-4567 becomes 5551234567, which Format then lays out
        ' through the pattern's placeholders; the conversion to Double drops leading zeros, so
        ' only 0 placeholders in the pattern bring them back.
        Dim digits As String = System.Text.RegularExpressions.Regex.Replace(number, "\D", String.Empty)
        If digits = String.Empty Then Return number
        Return Format(CDbl(digits), pattern)
    End Function

    ''' <summary>
    ''' A key is a marker file; the empty key stands for no key, which is always free.
    ''' </summary>
    Public Function KeyExists(ByVal key As String) As Boolean
        Return System.IO.File.Exists(key)
    End Function

    Public Function DeleteKey(ByVal key As String) As Boolean
        ' File.Delete does not fail on a missing file, so the result is True whenever the file is
        ' absent afterwards.
        System.IO.File.Delete(key)
        Return Not KeyExists(key)
    End Function

    Public Function IsAvailable(ByVal key As String) As Boolean
        Return key = String.Empty OrElse KeyExists(key)
    End Function

    Public Function Release(ByVal key As String) As Boolean
        ' The empty key returns True before DeleteKey is called, since File.Delete rejects an
        ' empty path with an exception.
        Return key = String.Empty OrElse DeleteKey(key)
    End Function

End Module

Namespace BsConstantes
    Public Class Mensaje
        Public Const UpdateInfoMsg As String = "Updates are offered to licensed copies only."
        Public Shared ReadOnly SoftKeyCorrupta As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & My.Application.Info.AssemblyName & ".bad"
        Public Const KeyCorruptaPregunta As String = "The licence key is damaged. Remove it and close the program?"
        Public Shared ReadOnly AttributeCaptionMsg As String = My.Application.Info.Title
        Public Const MessageOfProceso As String = "No update is available."
    End Class
End Namespace
