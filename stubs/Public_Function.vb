' Stand-in for the shared SmartGen library's Public_Function module: the request flags of the
' communication cycle, the alarm state and the progress bar the program shares.
Imports System.Windows.Forms

Namespace Global.SmartGen
    Public Module Public_Function
        Public Structure _ComCmd
            Public RConfig As Boolean
            Public WConfig As Boolean
            Public RData As Integer
            Public RLCDDisPlay As Boolean
            Public RModeConfig As Boolean
            Public WriteJZData As Long
            Public RemoteControl As Integer
            Public ReadEventLog As Boolean
            Public ClrEventLog As Boolean
            Public WritePicture As Boolean
            Public ReadMonitorData As Boolean
            Public ReadJZData As Boolean
        End Structure

        Public Enum _AlarmType
            正常
            警告
            停机
        End Enum

        Public ComCmd As _ComCmd
        Public AlarmType As _AlarmType
        Public Com_Refresh As Boolean

        Public ReadOnly Property ProgressBar As ProgressBar
            Get
                Return Common.ProgressBar
            End Get
        End Property
    End Module
End Namespace
