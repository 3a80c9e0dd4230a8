''' <summary>
''' Fills OSVersionInfoEX for Test_if_user_has_admin_rights. The kernel32 call is not to be had
''' under Mono, so the version comes from .NET's own view of the running system.
''' </summary>
Public Class LibWrap
    Public Shared Sub GetVersionEx2(ByRef osvi As OSVersionInfoEX)
        Dim os As OperatingSystem = Environment.OSVersion
        osvi.MajorVersion = os.Version.Major
        osvi.MinorVersion = os.Version.Minor
        osvi.BuildNumber = os.Version.Build
        osvi.PlatformId = os.Platform
        osvi.CSDVersion = os.ServicePack
        osvi.ServicePackMajor = CShort(Math.Max(0, os.Version.MajorRevision))
        osvi.ServicePackMinor = CShort(Math.Max(0, os.Version.MinorRevision))
    End Sub
End Class
