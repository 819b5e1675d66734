Imports G2NETControls.G2NETControls

Partial Public Class MenuPral
    Inherits System.Windows.Forms.Form


    '--------------------------------------------------------------------------------------------------------------------------
    ' descripció:
    '     Instal·lem Crystal si no està instal·lat.
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub validaCRInstalat()


        Dim value As Object
        Dim RegKey As String = "CRRuntime64Version"
        Const version As String = "13.0.15"
        Dim crInstalat = True


        Dim is64bit = True
        ' IntPtr.Size is 4 only in a 32-bit process, so the registry value and installer follow
        ' the process bitness, not the OS bitness.
        If (IntPtr.Size = 4) Then
            RegKey = "CRRuntime32Version"
            is64bit = False
        End If

        value = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SAP BusinessObjects\Crystal Reports for .NET Framework 4.0\Crystal Reports", RegKey, Nothing)
        If value Is Nothing Then
            crInstalat = False
        Else
            ' Any version older than the required one, or one that cannot be read, triggers the install.
            Dim versioInstalada As System.Version = Nothing
            If Not System.Version.TryParse(value.ToString(), versioInstalada) OrElse versioInstalada < New System.Version(version) Then
                crInstalat = False
            End If
        End If

        If Not crInstalat Then
            Dim p As New Process
            Dim FileName As String = My.Application.Info.DirectoryPath + "\CrystalReports\CRRuntime_64bit_13_0_15.msi"
            If Not is64bit Then
                FileName = My.Application.Info.DirectoryPath + "\CrystalReports\CRRuntime_32bit_13_0_15.msi"
            End If
            ' Passive mode shows progress only and asks nothing.
            p.StartInfo.Arguments = "/passive"
            p.StartInfo.FileName = FileName
            ' Start returns without waiting, so the installer keeps running after End stops this
            ' program.
            p.Start()

            'VERSIO TREBALL TANQUEM L'APLICACIÓ PERQUÈ CARREGUI EL CRYSTAL
            End

        End If

    End Sub

    '--------------------------------------------------------------------------------------------------------------------------
    ' descripció:
    '     Instal·lem FrameWork 4 si no està instal·lat.
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub validaFrameWork4Instalat()


        Dim value As Object
        Dim RegKey As String = "Version"


        Dim framework4Instalat = True

        value = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Client", RegKey, Nothing)
        framework4Instalat = True
        ' Only the presence of the value counts; its contents are never read.
        If value Is Nothing Then
            framework4Instalat = False
        End If


        If Not framework4Instalat Then

            Dim p As New Process
            Dim FileName As String = My.Application.Info.DirectoryPath + "\Framework\dotNetFx40_Full_x86_x64.exe"

            p.StartInfo.Arguments = "/passive"
            p.StartInfo.FileName = FileName
            p.Start()

            'DE MOMENT ANEM DE TREBALL, TANQUEM L'APLICACIÓ PERQUÈ CARREGUI EL FRAMEWORK
            End

        End If

    End Sub

    Private Sub LManualUsr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LManualUsr.Click

        'AJUDA FENT SERVIR MANUAL EN PDF

        Try
            ' The file opens with the shell's default PDF handler; any error is caught here and
            ' its message is shown.
            System.Diagnostics.Process.Start(Application.StartupPath + "\DocsAjuda\Manual_HG2.pdf")

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub


End Class
