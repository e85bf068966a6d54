''' <summary>
''' Builds application exceptions whose messages start with "Msg:". The shared factories format the
''' text, and one of them also appends the thread's last Win32 error code.
''' </summary>
Public Class IPADException
    Inherits ApplicationException

    Public Shared Function GenerateError(ByVal strMessage As String) As IPADException
        Return New IPADException(String.Format("Msg:{0}", strMessage))
    End Function

    Public Shared Function GenerateWithWinError(ByVal strMessage As String) As IPADException
        ' Call this right after the failing native call, before another call overwrites the error.
        ' The code is shown as eight hex digits, so error 5 appears as "WinEr:00000005".
        Return New IPADException(String.Format("Msg:{0} WinEr:{1:X8}", strMessage, Runtime.InteropServices.Marshal.GetLastWin32Error()))
    End Function

    Public Sub New(ByVal strMessage As String)
        MyBase.New(strMessage)
    End Sub

End Class
