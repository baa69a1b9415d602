''' <summary>
''' Lists the engine's status messages as the bridge handles them (shown when VectorPro.ini sets ShowVPMsgs).
''' </summary>
Friend Class frmMsg

    Private WithEvents vpBridge As VectorProBridge

    'the bridge whose status messages are listed
    Friend Sub SetRef(ByVal Bridge As VectorProBridge)
        vpBridge = Bridge
    End Sub

    Private Sub vpBridge_Mem_status_update(ByVal msg_OPS As String, ByVal TwoClick As Boolean) Handles vpBridge.Mem_status_update
        lstMsg.Items.Add(Format(Now, "HH:mm:ss") & "  " & msg_OPS & IIf(TwoClick, "  TwoClick", ""))
        lstMsg.TopIndex = lstMsg.Items.Count - 1
    End Sub

End Class
