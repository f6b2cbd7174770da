' Declares the WinINet calls and flag values used to test whether the machine is online, dial a
' connection and hang it up.
Option Strict Off
Option Explicit On
Public Class clsRAS
	Declare Function InternetGetConnectedState Lib "wininet.dll" (ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Boolean
	Public Declare Function InternetDial Lib "Wininet.dll"  (ByVal hwndParent As IntPtr, ByVal lpszConnectoid As String, ByVal dwFlags As Integer, ByRef lpdwConnection As Integer, ByVal dwReserved As Integer) As Integer
	Public Declare Function InternetHangUp Lib "Wininet.dll"  (ByVal lpdwConnection As Integer, ByVal dwReserved As Integer) As Integer

	Public Enum Flags
		''' <summary>
		''' Bit values tested against the mask InternetGetConnectedState writes to lpdwFlags;
		''' several can be set together.
		''' </summary>
		INTERNET_CONNECTION_LAN = &H2
		INTERNET_CONNECTION_MODEM = &H1
		INTERNET_CONNECTION_PROXY = &H4
		INTERNET_RAS_INSTALLED = &H10
	End Enum

	Public Enum DialUpOptions
		INTERNET_DIAL_UNATTENDED = &H8000
		INTERNET_DIAL_SHOW_OFFLINE = &H4000
		INTERNET_DIAL_FORCE_PROMPT = &H2000
	End Enum

    '*** RAS functions
    Public Const ERROR_SUCCESS As Integer = 0
    Public Const ERROR_INVALID_PARAMETER As Integer = 87

    ''' <summary>
    ''' Same Integer type that InternetDial fills through lpdwConnection and InternetHangUp takes
    ''' back.
    ''' </summary>
    Public mlConnection As Integer
End Class
