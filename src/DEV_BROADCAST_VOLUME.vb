''' <summary>
''' The broadcast that Windows sends with WM_DEVICECHANGE for a logical volume.
''' </summary>
<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
Public Structure DEV_BROADCAST_VOLUME
    Public Dbcv_Size As Integer
    Public Dbcv_Devicetype As Integer
    Public Dbcv_Reserved As Integer
    ''' <summary>
    ''' One bit a drive letter, bit 0 being A.
    ''' </summary>
    Public Dbcv_Unitmask As Integer
    Public Dbcv_Flags As Short
End Structure
