''' <summary>
''' The licence page: this machine's hardware id, as the licence check reads it, and the state the
''' licence source reports. It makes and accepts no key.
''' </summary>
Public Class frmRegistration
    Private Sub frmRegistration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtHardwareID.Text = Hardware.HardwareIdGenerator.GetWmiUUID(True, False, False, True, False, False)
        txtLicenseState.Text = LicenseSource.LicenseManager.GetLicenceStatus().LicenseStatus().ToString
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
