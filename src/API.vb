''' <summary>
''' Counts the GDI and USER handles that the current process holds, using the Win32 GetGuiResources
''' call.
''' </summary>
Public Class API
    Public Shared Function GetGuiResourcesGDICount() As Integer
        Return CInt(GetGuiResources(Process.GetCurrentProcess().Handle, 0))
    End Function

    Public Shared Function GetGuiResourcesUserCount() As Integer
        Return CInt(GetGuiResources(Process.GetCurrentProcess().Handle, 1))
    End Function
    ''' <summary>
    ''' A uiFlags value of 0 counts GDI objects and 1 counts USER objects.
    ''' </summary>
    Private Declare Function GetGuiResources Lib "user32.dll" (ByVal hProcess As System.IntPtr, ByVal uiFlags As UInteger) As UInteger

End Class
