' Declares native SACOMSW4.DLL calls for opening and closing a device by Id and switching or
' reading its channels.
Option Strict Off
Option Explicit On

Module SACOMSW4
	
	' SACOMSW4
	Declare Function Sacomsw4_Device_Open Lib "SACOMSW4.DLL" (ByVal Id As Short) As Short
	Declare Sub Sacomsw4_Device_Close Lib "SACOMSW4.DLL" (ByVal Id As Short)
	Declare Function Sacomsw4_Out Lib "SACOMSW4.DLL" (ByVal Id As Short, ByVal ch As Byte, ByVal OnOff As Byte) As Short
	''' <summary>
	''' OnOff is passed ByRef so the DLL can write the channel's state back to the caller.
	''' </summary>
	Declare Function Sacomsw4_In Lib "SACOMSW4.DLL" (ByVal Id As Short, ByVal ch As Byte, ByRef OnOff As Byte) As Short
	
End Module
