' Refreshes the cleanup statistics shown on two forms, and separately runs an external program and
' reports its exit code. show_counters reads three parallel arrays indexed by category slot:
' starting counts, additions and removals. It writes either a per-category breakdown or a net
' figure into each category's control, depending on the caption of the ShowTotal control, and then
' repaints both forms. Which control shows which slot is fixed only by the order of the increments
' of z, so both branches must walk the slots in the same sequence. ShellWithErrorLevelCode starts
' a program with a hidden window, blocks until it ends and returns its exit code, or -1 if
' launching or waiting fails.
Option Strict Off
Option Explicit On

Imports System.TimeZone
Imports System.Security
Imports System.Security.Cryptography
Imports System.Diagnostics.FileVersionInfo

Partial Module MainProgram

    ''' <summary>
    ''' Fills every counter control from Counters_in, Counters_ADD and Counters_remove at the same
    ''' index z, so the three arrays must share one slot layout with at least 42 entries, since the
    ''' highest index touched is 41.
    ''' </summary>
    Public Sub show_counters()
        ' Because it is Static, the value survives between calls and is only captured while it is
        ' still zero.
        Static initialLineCount As Long = 0
        Dim z As Integer
        ' Val returns 0 when the text does not start with a number, so in that case the capture is
        ' simply tried again on the next call.
        If initialLineCount = 0 Then initialLineCount = Val(getop2.DataLinesOut.Text)
        ' Slot 0 holds the overall totals rather than a single category.
        z = 0
        ' Any caption other than exactly "Show Details" selects the breakdown display; that exact
        ' caption selects net figures.
        If getop2.ShowTotal.Text <> "Show Details" Then
            ' The overall row is written the same way in both branches, so it always shows the net
            ' line count, the added count and the removed count separately.
            getop2.Output_Text.Text = "after Cleanup :"
            ' Net count is starting count plus added minus removed; for example 1200 in, 30 added
            ' and 200 removed gives 1030.
            getop2.DataLinesOut.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            getop2.New_NUM.Text = Counters_ADD(z)
            getop2.Removed_NUM.Text = Counters_remove(z)
            ' From here each category takes the next slot in turn: BF is slot 1, IE11 slot 2, and
            ' so on up to NoCat at slot 38.
            z = z + 1                       'BF
            ' Breakdown text joins the three numbers with "&", so 50 in, 2 added and 7 removed
            ' shows as "50   +2   -7" rather than a sum.
            getop2.BF_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'IE11
            getop1.IE11_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'IE12
            getop1.IE12_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'RSAT
            getop1.RSAT_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'ADLDS
            getop1.ADLDS_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'VPC
            getop1.VPC_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'WIF
            getop1.WIF_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'WUC
            getop1.WUC_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'HybridCloud
            getop1.HybridCloud_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'MediaPackServer
            getop1.MediaPackServer_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'ServerBPA
            getop1.ServerBPA_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'SystemReadiness
            getop1.SystemReadiness_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'WinHelp
            getop1.WinHelp_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'LockDownManager
            getop1.LockDownManager_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'EssConnector
            getop1.EssConnector_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'NTBackup
            getop1.NTBackup_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'BrowserChoice
            getop1.BrowserChoice_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'WindowsActivation
            getop1.WindowsActivation_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'GetWindowsX
            getop1.GetWindowsX_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'WinMan
            getop1.WinMan_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'Cluster
            ' Some categories are shown on getop2 and others on getop1; the form chosen has no
            ' effect on slot numbering, which depends only on the count of preceding increments.
            getop2.Cluster_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'CameraCodec
            getop1.CameraCodec_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'Drivers
            getop2.Driver_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'Embedded
            getop2.Embedded_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'HyperV
            getop2.HyperV_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'IIS
            getop2.IIS_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'MSMQ
            getop2.MSMQ_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'NFS
            getop2.NFS_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'remoteFX
            getop2.remoteFX_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'SNMP
            getop2.SNMP_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'SUA
            getop2.SUA_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'WMP
            getop2.WMP_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'GroupP
            getop2.GroupP_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'VMdriver
            getop2.VMdriver_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'NET35
            getop2.NET35_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'Telemetry
            getop1.Telemetry_TEXT.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'Superseded
            getop2.Superseded_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            z = z + 1                       'NoCat
            getop2.NoCat_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            ' Slot 39 is passed over without writing any control, so its counts are never
            ' displayed; removing this increment would shift GDR-LDR onto slot 39.
            z = z + 1                       'Antis

            z = z + 1                       'GDR-LDR
            ' GDR-LDR therefore reads slot 40.
            getop2.GDRLDR_NUM.Text = Counters_in(z) & "   +" & Counters_ADD(z) & "   -" & Counters_remove(z)

            ' This last increment leaves z at 41 without reading that slot.
            z = z + 1                       'Antis

        Else
            ' In this branch every category shows a single net figure instead of the three-part
            ' breakdown.
            getop2.Output_Text.Text = "after Cleanup :"
            getop2.DataLinesOut.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            getop2.New_NUM.Text = Counters_ADD(z)
            getop2.Removed_NUM.Text = Counters_remove(z)
            z = z + 1                       'BF
            ' For example, 50 in, 2 added and 7 removed displays as 45.
            getop2.BF_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'IE11
            getop1.IE11_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'IE12
            getop1.IE12_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'RSAT
            getop1.RSAT_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'ADLDS
            getop1.ADLDS_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'VPC
            getop1.VPC_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'WIF
            getop1.WIF_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'WUC
            getop1.WUC_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'HybridCloud
            getop1.HybridCloud_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'MediaPackServer
            getop1.MediaPackServer_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'ServerBPA
            getop1.ServerBPA_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'SystemReadiness
            getop1.SystemReadiness_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'WinHelp
            getop1.WinHelp_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'LockDownManager
            getop1.LockDownManager_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'EssConnector
            getop1.EssConnector_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'NTBackup
            getop1.NTBackup_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'BrowserChoice
            getop1.BrowserChoice_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'WindowsActivation
            getop1.WindowsActivation_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'GetWindowsX
            getop1.GetWindowsX_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'WinMan
            getop1.WinMan_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'Cluster
            getop2.Cluster_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'CameraCodec
            getop1.CameraCodec_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'Drivers
            getop2.Driver_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'Embedded
            getop2.Embedded_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'HyperV
            getop2.HyperV_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'IIS
            getop2.IIS_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'MSMQ
            getop2.MSMQ_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'NFS
            getop2.NFS_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'remoteFX
            getop2.remoteFX_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'SNMP
            getop2.SNMP_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'SUA
            getop2.SUA_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'WMP
            getop2.WMP_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'GroupP
            getop2.GroupP_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'VMdriver
            getop2.VMdriver_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'NET35
            getop2.NET35_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'Telemetry
            getop1.Telemetry_TEXT.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'Superseded
            getop2.Superseded_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            z = z + 1                       'NoCat
            getop2.NoCat_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            ' Together with the bare increment below, this skips slot 39 exactly as the other
            ' branch does, keeping GDR-LDR on slot 40 in both displays.
            z = z + 1                       'Antis
            z = z + 1
            getop2.GDRLDR_NUM.Text = Counters_in(z) + Counters_ADD(z) - Counters_remove(z)
            ' Leaves z at 41 without reading it, mirroring the other branch.
            z = z + 1                       'Antis

        End If
        ' Update makes each form repaint its invalidated areas immediately instead of waiting for
        ' the message loop to get to them.
        getop1.Update()
        getop2.Update()
    End Sub

    ''' <summary>
    ''' Runs ProcessPath with the whole Arguments string passed as one command line and returns the
    ''' child's exit code.
    ''' </summary>
    Public Function ShellWithErrorLevelCode(ByVal ProcessPath As String, ByVal Arguments As String) As Integer
        Dim proc As Process
        ' This is set to -1 when starting or waiting throws, so a failed launch is not mistaken
        ' for a program that exited with code 0.
        Dim exitCode As Integer = 0
        Try
            ' A new Process object is created for each call, so concurrent calls do not share
            ' state.
            proc = New Process()
            proc.StartInfo.Arguments = Arguments
            proc.StartInfo.FileName = ProcessPath
            ' Hidden asks the started program not to show its window.
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            proc.Start()
            ' Blocks the calling thread with no timeout until the child exits, so a program that
            ' never ends hangs the caller.
            proc.WaitForExit()
            ' ExitCode is read before Close because Close releases the process information, after
            ' which the exit code can no longer be queried.
            exitCode = proc.ExitCode
            proc.Close()
        Catch ex As Exception
            ' A program that itself exits with -1 returns the same value as a failed launch, so
            ' callers cannot tell the two apart from the result alone.
            exitCode = -1
        End Try
        Return exitCode
    End Function

End Module
