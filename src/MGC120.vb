' Drives one controller model in the configuration tool. The constructor sets the controller names
' and initial values, and LoadTree builds a localized navigation tree. TreeViewEvents opens one
' MDI child page per selected node and holds it in the shared fr field. SaveFile and LoadFile move
' the four BigConfig groups to and from an XML .hgm file. ConvertConfigFile fills three of those
' groups from a fixed-width string and saves them through SaveFile under a numbered name. All
' three of these use fr, so they expect a page to have been opened through TreeViewEvents first.
Imports SmartGen.Common
Imports System.IO
Imports System.Xml
Imports SmartGen.Public_Function
Imports SmartGen.Resources
Imports SmartGen.OutFileString

Public Class MGC120
    Inherits SmartGen.Common

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        ' When ifSetContrName is False, the current ContrConfigName is kept, and LoadTree later
        ' tests it for "MGC320"; ContrMonitorName is set either way.
        If (ifSetContrName = True) Then ContrConfigName = _Name
        ContrMonitorName = _Name
        InitValue_MGC120.SetInitvalue()
        Mod_SersorPoint_MGC120.Initial_CurvePoint()
    End Sub
    '**************Function Code Begin***********************
    'Function Name: LoadTree()
    '
    'Input:	
    'Output:	Loading TreeView
    '			
    'Function:	Loading TreeView
    '**************Function Code End*************************
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        ' Clearing first means a repeated call rebuilds the tree rather than adding a second copy.
        TV.Nodes.Clear()
        ' Node keys are the same in every language and only the display text differs, so
        ' TreeViewEvents can switch on e.Node.Name alone. Any language other than the two Chinese
        ' variants gets English text.
        Select Case Language
            Case _Language.SimpChinese
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模块设置")
                    If (ContrConfigName = "MGC320") Then .Add("Mains", "市电")
                    .Add("Gens", "发电")
                    .Add("Timer", "定时器设置")
                    .Add("Engine", "发动机设置")
                    .Add("Load", "负载设置")
                    .Add("Sensor", "模拟传感器设置")
                    .Add("Input", "输入口设置")
                    .Add("Output", "输出口设置")

                End With
                TV.Nodes.Add("Monitor", "模块监控")

                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "实时监控")
                    .Add("Electricity Display", "电量显示")

                End With
                TV.Nodes.Add("Adjust", "数据校准")

                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "累计数据")
                    .Add("DataAdjust", "电压电流校准")
                End With


            Case _Language.TradChinese
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("Module", "模塊設置")
                    If (ContrConfigName = "MGC320") Then .Add("Mains", "市電")
                    .Add("Gens", "發電")
                    .Add("Timer", "定時器設置")
                    .Add("Engine", "發動機設置")
                    .Add("Load", "負載設置")
                    .Add("Sensor", "模擬傳感器設置")
                    .Add("Input", "輸入口設置")
                    .Add("Output", "輸出口設置")

                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "發電機組狀態")
                    .Add("Electricity Display", "電量顯示")

                End With

                TV.Nodes.Add("Adjust", "數據校準")

                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "累計數據")
                    .Add("DataAdjust", "電壓電流校準")
                End With
            Case Else
                TV.Nodes.Add("Config", "Module")
                With TV.Nodes("Config").Nodes

                    .Add("Module", "Module Settings")
                    If (ContrConfigName = "MGC320") Then .Add("Mains", "Mains")
                    .Add("Gens", "Generator")
                    .Add("Timer", "Timers")
                    .Add("Engine", "Engine")
                    .Add("Load", "Load")
                    .Add("Sensor", "Sensor")
                    .Add("Input", "Digital Inputs")
                    .Add("Output", "Relay Outputs")

                End With
                TV.Nodes.Add("Monitor", "Module Monitoring")
                With TV.Nodes("Monitor").Nodes
                    .Add("GenStatus", "Generator Status")
                    .Add("Electricity Display", "Electricity Display")

                End With

                TV.Nodes.Add("Adjust", "Module Calibrate")

                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Accumulation")
                    .Add("DataAdjust", "Voltage/Current Calibrate")
                End With

        End Select


        TV.ExpandAll()
        ' TV.Nodes(0) is the Config node, since it is the first root added in every branch.
        TV.SelectedNode = TV.Nodes(0)



        ' Any ContrConfigName other than exactly "MGC320", including one the constructor left
        ' unchanged, labels the window MGC310.
        If (ContrConfigName = "MGC320") Then
            FrmMain.Label1.Text = "MGC320"
        Else
            FrmMain.Label1.Text = "MGC310"
        End If

    End Sub
    '************************************************************
    '	Code Section	
    '
    '	Code Describe	Click TreeView Event
    '
    '***********************************************************
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)
        Dim Name As String

        ' Only one page is kept open: the previous one is closed before the next is created.
        If (fr Is Nothing = False) Then

            fr.Close()
        End If

        TopLable.Text = e.Node.Text
        Name = e.Node.Name
        ' Root nodes open the page of their first child: Config opens the module page, Monitor the
        ' status page, and Adjust the accumulation page.
        Select Case Name

            Case "Config", "Module"
                fr = New Frm_Module
            Case "Mains"
                fr = New Frm_Mains
            Case "Gens"
                fr = New Frm_Gens
            Case "Timer"
                fr = New Frm_Timer
            Case "Engine"
                fr = New Frm_Engine
            Case "Load"
                fr = New Frm_Loads
            Case "Sensor"
                fr = New Frm_Sensor
            Case "Input"
                fr = New Frm_Input
            Case "Output"
                fr = New Frm_Output
            Case "Monitor", "GenStatus"
                fr = New Frm_Monitor
            Case "Electricity Display"
                fr = New Frm_Electric
            Case "TimeAdjust", "Adjust"
                fr = New Frm_TimeAdjust
            Case "DataAdjust"
                fr = New Frm_Calibrate_VoltCurrent
        End Select
        ' fr is Nothing here only when no page was created before and the key matched no case.
        If (fr Is Nothing = True) Then
            Exit Sub
        End If
        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        ' Each page is an undecorated, maximized MDI child of Frm_MDI, captioned with the
        ' localized node text.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized

        fr.Show()

    End Sub
    '**************Function Code Begin***********************
    'Function Name: SaveFile(SaveFileName) As Boolean
    '
    'Input: FileName
    'Output: True/False
    'Function: Save File to Local Disk
    '**************Function Code End***********************
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim Save As Boolean = False
        ' The early exits return the Boolean default, False, without writing anything. Names under
        ' five characters are refused, so at least one character precedes the extension.
        If (Len(FileName) < 5) Then

            Exit Function

        End If
        ' Takes the last four characters, ignoring case: for "Set.HGM" (length 7), Mid starts at 4
        ' and yields ".hgm".
        If (LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm") Then

            Exit Function

        End If

        ' ReadValueFlag is False while fr.Enabled is switched off and on; LoadFile performs the
        ' same toggle with the flag True.
        ReadValueFlag = False

        fr.Enabled = False
        fr.Enabled = True
        'save the parameters of the controller in a file
        Dim xmlsetting As New XmlWriterSettings()
        xmlsetting.Indent = True
        ' XmlWriter.Create overwrites an existing file, and Using disposes the writer even when a
        ' write throws.
        Using xmlw As XmlWriter = XmlWriter.Create(FileName, xmlsetting)
            xmlw.WriteStartElement("Controller")
            xmlw.WriteStartElement("Info")
            xmlw.WriteElementString("Version", Application.ProductVersion)
            xmlw.WriteElementString("ConName", InitValue(0))
            ' The flag is stored as 1 or 0, which LoadFile reads back with Val.
            xmlw.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword = True, 1, 0))
            xmlw.WriteEndElement()
            'name the tag as Config
            xmlw.WriteStartElement("Config")
            ' Each group becomes an element named after BigCon.Name. LoadBigConfig finds the
            ' groups by name, so their order in the file does not affect loading.
            SaveBigConfig(BigConfig_1000, xmlw)
            SaveBigConfig(BigConfig_1063, xmlw)
            SaveBigConfig(BigConfig_2000, xmlw)
            SaveBigConfig(BigConfig_1106, xmlw)
            xmlw.WriteEndElement()
            xmlw.WriteEndElement()
            xmlw.Flush()
            Save = True
        End Using

        Return Save
    End Function
    '**************Function Code Begin***********************
    'Function Name: LoadFile(OpenFileName) As Boolean
    '
    'Input: FileName
    'Output: True/False
    'Function: Load File from Local Disk
    '**************Function Code End*************************
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim xmldoc As New XmlDocument
        Try

            ' Any failure from here on lands in the Catch and returns False; this includes a
            ' malformed file, a missing element or attribute, or no open page. Groups already
            ' loaded before the failure keep their new values.
            xmldoc.Load(FileName)

            ' This element is required: if it is missing, node is Nothing, InnerText throws, and
            ' no group is loaded.
            Dim node As XmlNode = xmldoc.SelectSingleNode("//IFWriteContrPassword")
            IFWriteContrPassword = IIf(Val(node.InnerText) = 1, (True), (False))
            LoadBigConfig(BigConfig_1000, xmldoc)
            LoadBigConfig(BigConfig_1063, xmldoc)
            LoadBigConfig(BigConfig_2000, xmldoc)
            LoadBigConfig(BigConfig_1106, xmldoc)


            ' The flag is True only while fr is toggled, and is reset afterwards.
            ReadValueFlag = True

            fr.Enabled = False
            fr.Enabled = True
            ReadValueFlag = False

            Return True
        Catch ex As Exception
            Return False
        Finally
            xmldoc = Nothing
        End Try

    End Function
    Private Sub SaveBigConfig(ByVal BigCon As BigConfig, ByVal xmlw As XmlWriter)
        Dim i As Integer = 0
        xmlw.WriteStartElement(BigCon.Name)
        For Each config As Config In BigCon.ConfigList
            'generate the tagname in the format <N0001 Value="Tagvalue"/>
            i = i + 1
            ' Children are numbered from 1 in list order, so the third entry becomes <N0003
            ' Value="..."/>.
            xmlw.WriteStartElement("N" & Format(i, "0000"))
            xmlw.WriteAttributeString("Value", config.IndataValue)
            xmlw.WriteEndElement()
        Next
        xmlw.WriteEndElement()
    End Sub
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As XmlDocument)
        Dim index As Integer = 0
        ' The "//" query takes the first element with this name anywhere in the document. A group
        ' absent from the file is skipped and keeps its current values.
        Dim nodes As XmlNode = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If (nodes Is Nothing) Then Exit Sub

        ' Children are matched to ConfigList by position, not by their N-number names. When there
        ' are fewer children than entries, the remaining entries are unchanged. Val turns a
        ' non-numeric value into 0.
        For Each childNode As XmlNode In nodes.ChildNodes
            BigCon.ConfigList(index).IndataValue = Val(childNode.Attributes("Value").Value)
            index = index + 1
        Next
    End Sub
    Public Overrides Sub Main_Cycle()
        ' The base cycle runs before MainWork.Main_BigCycle on every call.
        Call MyBase.Main_Cycle()
        MainWork.Main_BigCycle()
    End Sub
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Try
            Dim FileHead As String
            Dim CNT1 As Integer
            ' tempStr holds five-character fields from character 11 onward, with field k at
            ' characters k*5+11 to k*5+15. So field 0 is 11–15 and field 1 is 16–20. A field past
            ' the string's end gives an empty Mid result, which Val reads as 0.
            For CNT1 = 0 To BigConfig_1000.ConfigList.Count - 1
                BigConfig_1000.ConfigList(CNT1).IndataValue = Val(Mid(tempStr, CNT1 * 5 + 11, 5))
            Next
            For CNT1 = 0 To BigConfig_1063.ConfigList.Count - 1
                ' BigConfig_1063 starts at field 63, which is character 63*5+11 = 326.
                BigConfig_1063.ConfigList(CNT1).IndataValue = Val(Mid(tempStr, (CNT1 + 63) * 5 + 11, 5))
            Next
            ' Field 75 begins at character 386. BigConfig_1106 is not read from tempStr and keeps
            ' its current values.
            For CNT1 = 0 To BigConfig_2000.ConfigList.Count - 1
                ' The calibration follows the twelve fields of Config_1063, from field 75.
                BigConfig_2000.ConfigList(CNT1).IndataValue = Val(Mid(tempStr, (CNT1 + 75) * 5 + 11, 5))
            Next
            ' The open page shows the converted values, so that SaveFile keeps them.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            ' Drops the last four characters, so "Unit.txt" gives "Unit". A name shorter than four
            ' characters makes Mid throw, and the method returns False.
            FileHead = Mid(Filename, 1, Filename.Length - 4)
            ' Picks the first unused suffix: when Unit_1.hgm and Unit_2.hgm exist, the result is
            ' Unit_3.hgm. If all 256 exist, the loop ends with CNT1 = 257.
            For CNT1 = 1 To 256
                If File.Exists(FileHead & "_" & CNT1 & ".hgm") = False Then Exit For
            Next
            ' The generated name ends in ".hgm" and is longer than four characters, so it passes
            ' SaveFile's name checks.
            If SaveFile(FileHead & "_" & CNT1 & ".hgm") = True Then Return True
            Return False
        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
