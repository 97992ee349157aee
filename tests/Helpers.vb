Imports System.Windows.Forms
Imports MGC120

Module Helpers
    ''' <summary>Starts the main window once and opens the page of a tree key as a click on its node does.</summary>
    Function OpenPage(ByVal key As String, Optional ByVal model As String = "MGC320") As Form
        Dim main As FrmMain = Global.MGC120.My.MyProject.Forms.FrmMain
        If Not main.Visible Then main.Show()
        CurrentContr = New MGC120.MGC120(model)
        CurrentContr.LoadTree(main.TreeView1)
        main.TreeView1.SelectedNode = main.TreeView1.Nodes.Find(key, True)(0)
        Return SmartGen.Common.fr
    End Function

    ''' <summary>A fresh controller stand-in on the USB path, the link open.</summary>
    Function StandIn() As SmartGen.ModbusDevice
        SmartGen.USB_HID.Device = New SmartGen.ModbusDevice(Nothing)
        InitValue(2) = "USB"
        OpenCom()
        Return SmartGen.USB_HID.Device
    End Function

    ''' <summary>
    ''' Runs action; each modal dialog it opens goes to answer (which must close it), a message box
    ''' is closed. Gives back the type names and titles of the dialogs.
    ''' </summary>
    Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible Then
                                       seen.Add(f.GetType().Name & ":" & f.Text)
                                       If answer Is Nothing OrElse f.GetType().Name = "MessageBoxForm" Then f.Close() Else answer(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        Return seen
    End Function
    ''' <summary>
    ''' Calls Main_Cycle, answering its dialogs as Answering does, twelve times or until pending
    ''' (where given) turns False.
    ''' </summary>
    Function Cycle(Optional ByVal pending As Func(Of Boolean) = Nothing, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Return Answering(Sub()
                             For i As Integer = 1 To 12
                                 If pending IsNot Nothing AndAlso Not pending() Then Exit For
                                 CurrentContr.Main_Cycle()
                             Next
                         End Sub, answer)
    End Function
End Module

''' <summary>
''' Every test class is in this collection, so that at the end the forms are disposed and the
''' leftover controls finalized while the display is still there (else Mono's unload fails).
''' </summary>
<Xunit.CollectionDefinition("App")>
Public Class AppCollection
    Implements Xunit.ICollectionFixture(Of AppCollection)
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
