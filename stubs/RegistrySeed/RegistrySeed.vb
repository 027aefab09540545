' Stand-in for a Windows host setting. Windows keeps the value State (default &H23C00) under
' HKCU\Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing,
' and frmMain_Load reads it at start. Mono's registry lacks it, so the start command runs this
' first to write the Windows default there; a value already there is left as it is.
Module RegistrySeed

    Sub Main()
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing")
            If key.GetValue("State") Is Nothing Then key.SetValue("State", &H23C00, RegistryValueKind.DWord)
        End Using
    End Sub

End Module
