' Stand-in for the program's licence source and its hardware id generator (outside code that
' can't be had here). It always refuses: no licence is ever valid here, and it makes and
' accepts no key.
Namespace LicenseStatus
    Public Enum LicenseState
        Invalid
        DemoExpired
    End Enum
End Namespace

Namespace LicenseSource
    ''' <summary>What the licence source reports.</summary>
    Public Class LicenceInfo
        ''' <summary>No licence is ever valid here.</summary>
        Public Function LicenseStatus() As Global.LicenseStatus.LicenseState
            Return Global.LicenseStatus.LicenseState.Invalid
        End Function
        Public ReadOnly Property ExpirationDays As Integer
        Public Function InTrial() As Integer
            Return 0
        End Function
        ''' <summary>The machine the licence is bound to: none.</summary>
        Public ReadOnly Property HardwareID As String = String.Empty
    End Class

    Public NotInheritable Class LicenseManager
        Public Shared Function GetLicenceStatus() As LicenceInfo
            Return New LicenceInfo
        End Function
    End Class
End Namespace

Namespace Hardware
    Public NotInheritable Class HardwareIdGenerator
        ''' <summary>This machine's id (on Windows, read from WMI; here, the system's machine id).</summary>
        Public Shared Function GetWmiUUID(cpu As Boolean, bios As Boolean, baseBoard As Boolean, disk As Boolean, video As Boolean, mac As Boolean) As String
            For Each file As String In {"/etc/machine-id", "/var/lib/dbus/machine-id"}
                If IO.File.Exists(file) Then Return IO.File.ReadAllText(file).Trim.ToUpperInvariant
            Next
            Return Environment.MachineName.ToUpperInvariant
        End Function
    End Class
End Namespace
