''' <summary>
''' Holds shared state: a log4net logger, the install directory, an install-dirty flag computed by
''' initialize.quickCheckInstall, and the dialog title, content and type that Dialog_debug shows.
''' </summary>
Public Class settings
    Public Shared logger As log4net.ILog = log4net.LogManager.GetLogger("PoseidonEntryPoint")

    Public Shared instDir As String = My.Application.Info.DirectoryPath
    Public Shared appTitle As String = "Poseidon Tools"
    Public Shared isInstDirty As Boolean = Not initialize.quickCheckInstall()

    Public Shared dialogTitle As String = "Info"
    Public Shared dialogContent As String = "<NO DATA>"
    Public Shared dialogType As Integer = 0

    Public Sub New()

        logger.Info("")
    End Sub

    Public Const bipteExe = "st2_bipte.exe"
End Class
