' Fills ComboBox20 from ParaSet_HPE100_8.BatterySelection_C, then runs Linguister and ReadValue on
' load; afterwards each re-enable reads or writes as Define_HPE100_8.ReadValueFlag directs, and
' every close writes.
Partial Public Class Frm_ChargeOver
    Inherits System.Windows.Forms.Form

    Private Sub Frm_ChargeOver_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox20.Items.AddRange(ParaSet_HPE100_8.BatterySelection_C)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_ChargeOver_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' EnabledChanged fires on both transitions, but disabling does nothing here; only the
        ' switch back to enabled triggers a read or write.
        If Me.Enabled Then
            If Define_HPE100_8.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_ChargeOver_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub
End Class
