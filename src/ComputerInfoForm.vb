Imports System.Management
Imports System.Deployment.Application
Public Class ComputerInfoForm

    Public Sub ApplyFormSettings()
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        ControlBox = True
    End Sub

    Private Sub ComputerInfoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dialog As KeyPromptDialog
        Dim serviceCode As String

        Try
            ApplyFormSettings()
            dialog = Helpers.CreateConfigSection()
            dialog.Mode = KeyPromptMode.ServiceCode

            serviceCode = dialog.GetComputerInfo()
            ServiceCodeTextBox.Text = serviceCode

        Catch ex As Exception
            MsgBox("Your installation folder seem to be corrupt. You can fix this easily by reinstall. Do you want to reinstall?", MsgBoxStyle.Critical, "Error! Reinstallation Needed")

        End Try


        Dim architecture As String
        Dim screenWidth As Integer
        Dim screenHeight As Integer
        Dim results As ManagementObjectCollection
        Dim searcher As ManagementObjectSearcher
        Dim hardware As HardwareInfoReader
        Dim memoryMb As Integer
        Dim autoCollect As String
        Dim computerSearcher As ManagementObjectSearcher
        Dim osItem As ManagementObject
        Dim computerItem As ManagementObject
        Dim deployment As ApplicationDeployment

        Try
            If CStr(My.Computer.Registry.LocalMachine.OpenSubKey("").GetValue("")).Contains("") Then
                architecture = ""
            Else
                architecture = ""
            End If

            OutputList.Items.Add("")
            OutputList.Items.Add(My.Computer.Info.OSFullName)
            OutputList.Items.Add(My.Computer.Info.OSPlatform)
            OutputList.Items.Add(My.Computer.Info.OSVersion)
            OutputList.Items.Add("" & architecture)
            OutputList.Items.Add("" & My.Computer.Name)
            OutputList.Items.Add("" & Environment.Version.ToString())
            OutputList.Items.Add("" & Now.ToShortDateString() & "" & Now.ToLongTimeString())

            hardware = New HardwareInfoReader
            With hardware
                SystemInfoList.Items.Add("" & .SecondaryCaption)
                SystemInfoList.Items.Add("" & .SecondaryDescription)
                SystemInfoList.Items.Add("" & .PrimaryDescription)
                SystemInfoList.Items.Add("" & .SecondaryIdentifier)
                SystemInfoList.Items.Add("" & .PrimaryStatus)
            End With

            searcher = New ManagementObjectSearcher("Select * from Win32_OperatingSystem")
            results = searcher.Get()

            For Each osItem In results
                SystemInfoList.Items.Add("")
                SystemInfoList.Items.Add("" & osItem("Caption"))
                SystemInfoList.Items.Add("" & Environment.ProcessorCount.ToString())
                SystemInfoList.Items.Add("")
            Next

            memoryMb = CInt(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024)
            SystemInfoList.Items.Add("" & memoryMb.ToString() & "")
            SystemInfoList.Items.Add("")

            computerSearcher = New ManagementObjectSearcher("", "SELECT * FROM Win32_ComputerSystem")

            For Each computerItem In computerSearcher.Get()
                autoCollect = CStr(computerItem("AutomaticManagedPagefile"))
            Next

            screenWidth = Screen.PrimaryScreen.Bounds.Width
            screenHeight = Screen.PrimaryScreen.Bounds.Height
            DetailsList.Items.Add("" & screenWidth & "" & screenHeight)
            DetailsList.Items.Add("")
            DetailsList.Items.Add("" & My.Computer.Info.TotalPhysicalMemory.ToString())
            DetailsList.Items.Add("" & My.Computer.Info.AvailablePhysicalMemory.ToString())
            DetailsList.Items.Add("" & My.Computer.Info.TotalVirtualMemory.ToString())
            DetailsList.Items.Add("" & My.Computer.Info.AvailableVirtualMemory.ToString())
            DetailsList.Items.Add("" & My.Computer.Network.IsAvailable.ToString())
            DetailsList.Items.Add("")
            DetailsList.Items.Add("")
            DetailsList.Items.Add("" & My.Computer.Keyboard.CapsLock)
            DetailsList.Items.Add("" & My.Computer.Keyboard.NumLock)
            DetailsList.Items.Add("" & My.Computer.Keyboard.ScrollLock)
            DetailsList.Items.Add("")

            If ApplicationDeployment.IsNetworkDeployed Then
                deployment = ApplicationDeployment.CurrentDeployment
                ResultLabel.Text = "" & deployment.CurrentVersion.ToString()
            Else
                ResultLabel.Text = "" & My.Application.Info.Version.ToString()
            End If

        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Critical, "")

        End Try

    End Sub


    Private Sub CopyCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyCheckBox.CheckedChanged
        If CopyCheckBox.Checked Then
            Clipboard.SetText(ServiceCodeTextBox.Text)
            MsgBox("", MsgBoxStyle.Information)
        End If
    End Sub

End Class
