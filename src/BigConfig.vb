Imports SmartGen

''' <summary>
''' One setting: InitValue is the default, IndataValue the program's value, ModValue the value
''' last read from the module.
''' </summary>
Public Class Config
    Public InitValue As Integer
    Public IndataValue As Integer
    Public ModValue As Integer

    Public Sub New(ByVal value As Integer)
        InitValue = value
        IndataValue = value
        ModValue = value
    End Sub
End Class

''' <summary>
''' A block of Count holding registers from Address, one Config each.
''' </summary>
Public Class BigConfig
    Public ConfigList As New List(Of Config)
    Public Name As String
    Private Address As UInt16

    Public Sub New(ByVal Values() As UInt16, ByVal Addr As UInt16, ByVal Count As Integer, ByVal _Name As String)
        Name = _Name
        Address = Addr
        For i As Integer = 0 To Count - 1
            ConfigList.Add(New Config(Values(i)))
        Next
    End Sub

    ''' <summary>
    ''' Reads the block into IndataValue and ModValue.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        If ReadModValue() = False Then Return False
        For Each con As Config In ConfigList
            con.IndataValue = con.ModValue
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads the block into ModValue only.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ReadWriteData(Common.ModAddr, 3, Address, ConfigList.Count) = False Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes each entry whose IndataValue differs from ModValue, moving the progress bar from
    ''' ProStart over ProSpan. The password of block 1000 is written only while
    ''' IFWriteContrPassword is set.
    ''' </summary>
    Public Function WriteConfig(ByVal ProStart As Integer, ByVal ProSpan As Integer) As Boolean
        For i As Integer = 0 To ConfigList.Count - 1
            Common.ProgressBar.Value = ProStart + ProSpan * i \ ConfigList.Count
            If Address = Addr_Config_1000 And i = Config_1000.口令 And IFWriteContrPassword = False Then Continue For
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                If ReadWriteData(Common.ModAddr, 6, Address + i, ConfigList(i).IndataValue) = False Then Return False
                ConfigList(i).ModValue = ConfigList(i).IndataValue
            End If
        Next
        Return True
    End Function
End Class
