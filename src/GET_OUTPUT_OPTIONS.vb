' Sets up and drives an options dialog shown after a run: where the output file goes and which
' viewer opens it, whether a copier, updater or remover is built, an optional limit, and the
' download of update files still missing from a repository folder. Load sets the first states,
' then Check_Repo_Folder leads to Check_Repository, which counts missing files, and to
' Check_enable_downloader and Check_enable_copier, which enable or force off controls from that
' count and from Index_of_last_Update_to_Download. Setting a checkbox raises its CheckedChanged
' handler, so the Iam_in_ flags stop these routines from calling back into themselves. Downloads
' run on worker threads, up to MaxNumberofThreads of them, that take file positions from the
' shared counter Next_file_to_test, each driving a Download_File window, while Timer1 sums their
' rates and calls Download_finished once none is alive.
Imports System.Threading
Imports System.ComponentModel

Public Class Get_Output_Options
    ''' <summary>
    ''' The Old_ fields hold the user's last choice for a checkbox while the code forces that box
    ''' off and disabled. The gating routines copy a box's state here only while the box is enabled,
    ''' and write it back when the conditions allow the box again.
    ''' </summary>
    Dim Old_Download_missing_updates_Checked As Boolean = True
    Dim Old_CheckBox_Show_download_details_Checked As Boolean = False

    Dim Old_Create_Updater_Checked As Boolean = True
    Dim Old_Limit_to_75_Checked As Boolean = True
    Dim Old_Create_copier_Checked As Boolean = True
    ''' <summary>
    ''' Set in Load: True only when the update is missing, no blocking condition was found and
    ''' KB2919355_is_Installed holds. Check_enable_copier re-enables and restores
    ''' Check_for_KB5014025 only while this is True, and it also keeps the copier section open when
    ''' there is nothing to download.
    ''' </summary>
    Dim we_can_enable_Check_for_KB5014025 As Boolean = False
    Dim Old_Check_for_KB5014025_Checked As Boolean = False
    ''' <summary>
    ''' Set by Download_finished. Once True, Check_enable_downloader leaves the download checkbox as
    ''' it is when no file is missing, instead of unchecking and disabling it, so the download
    ''' section stays in view after a finished download.
    ''' </summary>
    Dim I_have_downloaded_something As Boolean = False


    ''' <summary>
    ''' Highest 1-based position i whose super_ADD(i) is nonzero, as found by Updates_to_Add_x; 0
    ''' means no update is listed. Check_Repository scans positions 1 to this value, and each worker
    ''' thread stops once Next_file_to_test passes it.
    ''' </summary>
    Dim Index_of_last_Update_to_Download As Integer = 0
    ''' <summary>
    ''' Count from Check_Repository of listed files that are present under neither name in the
    ''' repository folder, or -1 when that folder does not exist. Both gating routines branch on it,
    ''' and Start_Stop_Download uses it as the progress bar maximum.
    ''' </summary>
    Dim Number_of_Files_missing_in_Repo As Integer = 0

    Dim sortColumn As Integer = 0
    ''' <summary>
    ''' CreateThreads fills slots from 1 up to MaxNumberofThreads and Timer1_Tick scans slots 1 to
    ''' 10. The slot number is passed to the thread as its thread_number. downloadthread_id keeps
    ''' each slot's ManagedThreadId.
    ''' </summary>
    Dim downloadthread(10) As Thread
    Dim downloadthread_id(10) As Integer
    ''' <summary>
    ''' Shared work cursor holding the next 1-based position to take. A worker reads and increments
    ''' it under mySyncLockValue. Download_finished and CancelThreads set it back to 1, so a new run
    ''' starts from the first position.
    ''' </summary>
    Dim Next_file_to_test As Integer = 1
    Dim Downloading As Boolean = False
    ''' <summary>
    ''' Highest summed rate seen by Timer1_Tick; cleared on each Download click.
    ''' </summary>
    Dim max_rate As Long = 0
    Dim mySyncLockValue As String = ""
    ''' <summary>
    ''' Re-entrancy flags. Each is True while its routine runs, and the routines and handlers that
    ''' would call that routine again check the flag first. Start_Stop_Download also holds
    ''' Iam_in_Check_enable_downloader at True for a whole download run, and Download_finished
    ''' clears it.
    ''' </summary>
    Dim Iam_in_Check_enable_copier As Boolean = False
    Dim Iam_in_Check_Repository As Boolean = False
    Dim Iam_in_Check_enable_downloader As Boolean = False
    ''' <summary>
    ''' Screen location of each thread number's download window; an empty Point means none has been
    ''' computed yet. Download_File_thread fills it the first time and saves the window's last
    ''' location in its Finally block, so a window the user moved reappears there for the next file.
    ''' </summary>
    Dim thread_position(10) As Point

    ''' <summary>
    ''' Load can run again if the form is shown again. CalledOnce is a Static, so the scroll area is
    ''' sized only on the first load and later loads do not shrink it again.
    ''' </summary>
    Friend Sub Get_Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Static CalledOnce As Boolean = False
        If Not CalledOnce Then
            ' Worked example: an 800 by 600 form with an autoscale height of 13 gives a width of
            ' 782 and a height of CInt(600 - (3.25 + 18)) = CInt(578.75) = 579.
            Dim ss As Size = Me.Size
            ss.Width -= 18
            ss.Height = CInt(ss.Height - (0.25 * Me.CurrentAutoScaleDimensions.Height + 18))
            Me.AutoScrollMinSize = ss
            CalledOnce = True
        End If

        ' When the text is exactly "Testlauf" nothing is configured here; the checkbox handlers
        ' below also return early on that text.
        If Testlauf.Text = "Testlauf" Then
        Else

            ' Texts that start with this value skip the option setup below. Only a text exactly
            ' equal to it locks the controls at the end.
            Dim Program_Aus As String = "Program End"

            ShowOverview.Text = "Show Overview"

            ' The manual check button is shown only when the repository folder already exists.
            Me.Repo_Folder_Check_Button.Visible = My.Computer.FileSystem.DirectoryExists(Repo_Folder.Text)

            With getop2
                .ProgressBar1.Visible = False
                .Action_Text.Visible = False
                .Outputfilename.Visible = False
                .Update_Link.Visible = False
                .HideOverview.Visible = True
            End With

            ' OpenFile is usable only when at least one viewer, spreadsheet or text, can be
            ' started.
            If Not Open_in_Excel_possible And Not Open_in_Notepad_possible Then
                OpenFile.Enabled = False
            Else
                OpenFile.Enabled = True
            End If

            If Testlauf.Text.StartsWith(Program_Aus) Then ' Testlauf wurde aufgrund des ESC-KEY oder CANCEL Buttons beendet
            Else

                ' The defaults name the text viewer. When the CSV viewer is available, its name
                ' and icon take their place for the text-file option.
                Dim Text1 As String = "Notepad"
                Dim Text2 As String = "Create output file for &Notepad"
                If Open_in_CSVFileView_possible Then
                    Text1 = "CSVView"
                    Text2 = "Create output file for CSVView"
                    Me.Program_to_Open_with_Icon.Image = My.Resources.CSVview
                End If
                Create_Outputfile_Notepad.Text = Text2

                ' Each Checked assignment in this block can raise the output-file handlers, which
                ' reset OpenFile's text, icon and state from the viewer flags. The final state
                ' therefore depends on those handlers as well as on these lines.
                If Not Open_in_Excel_possible Then
                    'Excel nicht installiert oder beschädigt
                    OpenFile.Text = "&Open BRITENIX-Output File with " & Text1
                    OpenFile.Checked = False
                    Create_Outputfile_Excel.Enabled = True
                    Create_Outputfile_Excel.Checked = False
                    Create_Outputfile_Notepad.Checked = True
                    Me.Program_to_Open_with_Icon.Image = My.Resources.Notepad
                Else
                    OpenFile.Checked = True
                    Me.Program_to_Open_with_Icon.Image = My.Resources.Excel
                End If

                ' With the CSV viewer available, the text output is chosen even when Excel is
                ' present, overriding the branch above.
                If Open_in_CSVFileView_possible Then
                    Create_Outputfile_Notepad.Checked = True
                    OpenFile.Checked = True
                    Me.Program_to_Open_with_Icon.Image = My.Resources.CSVview
                End If

                ' The chain below picks the label text and whether the box may be used. Its order
                ' sets the priority: pending update operations (not for a DVD image), then BAD
                ' packages to remove, then RTM files, and only then the prerequisite updates. For
                ' example, a missing update with BAD packages shows "BAD updates to remove" even
                ' when the prerequisites are installed.
                Check_for_KB5014025.Checked = False

                If KB5014025_is_Installed Then

                    Check_for_KB5014025.Enabled = False
                    KB5014025_TEXT.ForeColor = Color.Green
                    KB5014025_TEXT.Text = "already installed"
                    ToolTip1.SetToolTip(Me.KB5014025_TEXT, "KB5014025 is already installed!" & vbCrLf & "Nothing to do here!")
                Else
                    KB5014025_TEXT.ForeColor = Color.Red
                    Me.we_can_enable_Check_for_KB5014025 = False

                    ' 5014025 is missing 
                    Check_for_KB5014025.Enabled = False
                    Check_for_KB5014025.Checked = False

                    If Pending_updates_exists And Not DVD_Image Then
                        KB5014025_TEXT.Text = "pending updates"
                        ToolTip1.SetToolTip(Me.KB5014025_TEXT, "KB5014025 is missing!" & vbCrLf & "Checking disabled due to pending update operations!")

                    ElseIf Number_of_BAD_input_Packages <> 0 Then
                        KB5014025_TEXT.Text = "BAD updates to remove"
                        ToolTip1.SetToolTip(Me.KB5014025_TEXT, "KB5014025 is missing!" & vbCrLf & "Checking disabled due to BAD updates to remove!")

                    ElseIf RTM_FILES_FOUND Then
                        KB5014025_TEXT.Text = "RTM files found"
                        ToolTip1.SetToolTip(Me.KB5014025_TEXT, "KB5014025 is missing!" & vbCrLf & "Checking disabled due to RTM files found!")

                    Else
                        ' The box becomes usable only when KB2919355_is_Installed. Otherwise the
                        ' label names the first prerequisite still missing, with
                        ' KB3021910_is_Installed tested next.
                        Check_for_KB5014025.Enabled = KB2919355_is_Installed

                        If KB2919355_is_Installed Then
                            KB5014025_TEXT.Text = "missing"
                            ToolTip1.SetToolTip(Me.KB5014025_TEXT, "KB5014025 is missing!" & vbCrLf & "If you check this box only update 5014025 will be installed!")
                            ' Checking the box raises Check_for_KB5014025_CheckedChanged at once.
                            ' That handler forces the copier and updater on and recounts the
                            ' repository.
                            Check_for_KB5014025.Checked = True
                        Else
                            If KB3021910_is_Installed Then
                                KB5014025_TEXT.Text = "install 2919355 first"
                                ToolTip1.SetToolTip(Me.KB5014025_TEXT, "KB5014025 is missing!" & vbCrLf & "You must install 2919355 first!")
                            Else
                                KB5014025_TEXT.Text = "install 3021910 first"
                                ToolTip1.SetToolTip(Me.KB5014025_TEXT, "KB5014025 is missing!" & vbCrLf & "You must install 3021910 first!")
                            End If
                        End If

                        ' Remembered so Check_enable_copier knows whether it may enable this box
                        ' again; checking it above may already have disabled it.
                        Me.we_can_enable_Check_for_KB5014025 = KB2919355_is_Installed
                    End If
                End If

                ' The repository check comes first. It sets the missing count and the last index,
                ' and through the gating routines it decides whether Create_Updater is enabled and
                ' checked. Set_Updater_Values then reads that state to show or hide the limit
                ' controls.
                Check_Repo_Folder()
                Set_Updater_Values()

                ' The details checkbox is hidden when the gating routines have left the download
                ' option disabled.
                If Me.Download_missing_updates.Enabled = False Then
                    Me.CheckBox_Show_download_details.Visible = False
                End If

            End If


            ' Nach Testlauf Ende
            If Testlauf.Text = Program_Aus Then
                ' After a stopped run, every option, the download and the browse buttons are
                ' locked, so only the display stays usable.
                With Me
                    .Working_Folder.Enabled = False
                    .Create_Updater.Enabled = False
                    .Limit_to_75.Enabled = False
                    .OpenFile.Enabled = False
                    .Download_missing_updates.Enabled = False
                    .CheckBox_Show_download_details.Enabled = False
                    .Start_Stop_Download.Visible = False
                    .Repo_Folder_Check_Button.Visible = False
                    .MaxNumberofUpdates.Enabled = False
                    .Browse_Working_Folder.Enabled = False
                    .Create_Outputfile_Excel.Enabled = False
                    .Create_Outputfile_Notepad.Enabled = False
                End With

            End If
        End If

        ' Reset on every load, so a choice from an earlier close of this form is not read again.
        JaClicked = False
        NeinClicked = False

    End Sub

    ''' <summary>
    ''' Both checks rerun because Check_enable_copier, which Check_Repo_Folder reaches, also needs
    ''' the working folder to exist.
    ''' </summary>
    Private Sub Working_Folder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Working_Folder.TextChanged
        Check_Working_Folder()
        Check_Repo_Folder()
    End Sub

    ''' <summary>
    ''' The Static captures the box color on the first call only. It therefore stays the normal
    ''' color to restore after the box has been turned red.
    ''' </summary>
    Private Sub Check_Working_Folder()
        ' assumes WorkingFolder.Text is a valid Path 
        Static StandardBackground As Color = Working_Folder.BackColor

        ' A missing folder gives a red box and a warning label; nothing here stops the user from
        ' continuing.
        If Not My.Computer.FileSystem.DirectoryExists(Working_Folder.Text) Then

            Working_Folder.BackColor = System.Drawing.Color.Red
            Me.Working_Folder_not_found.Visible = True

        Else

            Working_Folder.BackColor = StandardBackground
            Me.Working_Folder_not_found.Visible = False

        End If
    End Sub

    Private Sub Limit_to_75_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Limit_to_75.CheckedChanged
        ' The count box is editable only while the limit applies. Set_Updater_Values unchecks the
        ' limit when the updater is off, which disables the count box through this handler too.
        Me.MaxNumberofUpdates.Enabled = Limit_to_75.Checked
    End Sub

    Private Sub Browse_Working_Folder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Browse_Working_Folder.Click

        Dim FolderBrowser1 = New FolderBrowserDialog

        With FolderBrowser1

            .ShowNewFolderButton = True

            ' The current text is preselected only when it names an existing folder; otherwise the
            ' dialog opens at its default place.
            If My.Computer.FileSystem.DirectoryExists(Working_Folder.Text) Then
                .SelectedPath = Working_Folder.Text
            End If

            .Description = "Select the folder where the updates from the repository are copied to"

            Dim dlgresult As DialogResult = .ShowDialog()
            If dlgresult = Windows.Forms.DialogResult.OK Then

                'Den in der TextBox angegebenen Speicherort in einer Stringvariable abspeichern.
                Dim tmppath As String = .SelectedPath

                ' An empty selection is ignored. Otherwise the text is emptied and then set, so
                ' TextChanged fires even when the same folder is picked again, and each of the two
                ' changes reruns both folder checks.
                If Not tmppath = "" Then

                    ' Neuen Pfad setzen
                    Working_Folder.Text = ""
                    Working_Folder.Text = tmppath

                End If
            End If
        End With
        FolderBrowser1 = Nothing
        ' The checks run once more, whatever the dialog returned.
        Check_Working_Folder()
        Check_Repo_Folder()

    End Sub

    ''' <summary>
    ''' Static locals keep the states from before the box was checked across calls, so unchecking
    ''' can restore them. They start False, so an uncheck that comes before any check leaves each of
    ''' these controls disabled and unchecked.
    ''' </summary>
    Private Sub Check_for_KB5014025_CheckedChanged(sender As Object, e As EventArgs) Handles Check_for_KB5014025.CheckedChanged
        Static Create_Remover_checked As Boolean
        Static Create_old_Remover_Enabled As Boolean
        Static Create_ignore_ppu_Remover_Enabled As Boolean
        Static Create_ignore_ppu_Remover_checked As Boolean

        Static Create_Updater_checked As Boolean
        Static Create_Updater_old_Enabled As Boolean
        Static Create_copier_checked As Boolean
        Static Create_copier_old_Enabled As Boolean
        Static Do_not_copy_pending_updates_checked As Boolean

        ' Checking forces the remover options off and the copier and updater on and enabled; each
        ' Enabled value is read before it is changed. Each Checked assignment raises that
        ' control's own handler, so Create_Updater and Create_copier run Check_enable_copier
        ' unless it is already running.
        If Check_for_KB5014025.Checked Then
            ' we need to disable Create_Remover

            Create_old_Remover_Enabled = Create_Remover.Enabled
            Create_Remover.Enabled = False
            Create_Remover_checked = Create_Remover.Checked
            Create_Remover.Checked = False

            Create_ignore_ppu_Remover_Enabled = ignore_ppu_Remover.Enabled
            ignore_ppu_Remover.Enabled = False
            Create_ignore_ppu_Remover_checked = ignore_ppu_Remover.Checked
            ignore_ppu_Remover.Checked = False

            Create_Updater_old_Enabled = Create_Updater.Enabled
            Create_Updater.Enabled = True
            Create_Updater_checked = Create_Updater.Checked
            Create_Updater.Checked = True

            Create_copier_old_Enabled = Create_copier.Enabled
            Create_copier.Enabled = True
            Create_copier_checked = Create_copier.Checked
            Create_copier.Checked = True

            Do_not_copy_pending_updates_checked = do_not_copy_pending_updates.Checked
            do_not_copy_pending_updates.Checked = False
        Else
            '  set Remover to original value
            Create_Remover.Enabled = Create_old_Remover_Enabled
            ' Unchecking writes the saved states back for the same controls.
            Create_Remover.Checked = Create_Remover_checked

            ignore_ppu_Remover.Enabled = Create_ignore_ppu_Remover_Enabled
            ignore_ppu_Remover.Checked = Create_ignore_ppu_Remover_checked

            Create_Updater.Enabled = Create_Updater_old_Enabled
            Create_Updater.Checked = Create_Updater_checked

            Create_copier.Enabled = Create_copier_old_Enabled
            Create_copier.Checked = Create_copier_checked

            do_not_copy_pending_updates.Checked = Do_not_copy_pending_updates_checked
        End If
        ' Counts are refreshed after the states are saved, unless this handler was raised from
        ' inside Check_Repository: the refresh can uncheck the box, and that restores them.
        If Not Iam_in_Check_Repository Then
            Check_Repository()
        End If
        ' recheck everything
        Updates_to_Add_x()
    End Sub

    ''' <summary>
    ''' The Testlauf guard returns before any gating. When Check_enable_copier itself changes
    ''' Create_Updater, the flag keeps this handler from calling it again, but Set_Updater_Values
    ''' still runs, so the limit controls follow the new state.
    ''' </summary>
    Private Sub Create_Updater_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Create_Updater.CheckedChanged
        If Testlauf.Text = "Testlauf" Then
            Exit Sub
        End If

        If Iam_in_Check_enable_copier = False Then
            Check_enable_copier()
        End If

        Set_Updater_Values()
    End Sub

    ''' <summary>
    ''' The limit applies only when the updater is chosen and neither readd option is active;
    ''' getop1.ReAdd_LP_Updates and readd_ALL are only read here. In that case the saved choice
    ''' comes back: a limit the user had checked before the updater was turned off is checked again.
    ''' </summary>
    Private Sub Set_Updater_Values()

        If Create_Updater.Checked = True And getop1.ReAdd_LP_Updates.Checked = False And readd_ALL = False Then
            Limit_to_75.Enabled = True
            Limit_to_75.Checked = Old_Limit_to_75_Checked
            Limit_to_75.Visible = True
            MaxNumberofUpdates.Visible = True
            limit_text.Visible = True
        Else
            ' Saved only while the box is enabled, so a forced-off state is not stored as the choice.
            If Limit_to_75.Enabled Then Old_Limit_to_75_Checked = Limit_to_75.Checked
            Limit_to_75.Enabled = False
            Limit_to_75.Checked = False
            Limit_to_75.Visible = False
            MaxNumberofUpdates.Visible = False
            limit_text.Visible = False
        End If
    End Sub

    Private Sub Create_copier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Create_copier.CheckedChanged
        ' The don't-copy-pending option follows the copier before the Testlauf guard, so it
        ' updates even when the rest of the handler is skipped.
        Me.do_not_copy_pending_updates.Visible = Create_copier.Checked
        Me.do_not_copy_pending_updates.Enabled = Create_copier.Checked

        If Testlauf.Text = "Testlauf" Then
            Exit Sub
        End If

        If Iam_in_Check_enable_copier = False Then
            Check_enable_copier()
        End If

    End Sub

    ''' <summary>
    ''' Decides whether the copier, the updater and the KB5014025 box can be used. The user's
    ''' choices are saved first, and only while the controls are enabled, so forced-off values are
    ''' never stored. The checks then run in order: RTM files, nothing to do, a missing repository
    ''' folder (-1) and a missing working folder. Only when none of them applies are the saved
    ''' choices written back. Example: five updates listed, no repository folder and a working
    ''' folder that exists show "create repo folder" and force all three off.
    ''' </summary>
    Private Sub Check_enable_copier()
        ' The flag is set for the whole routine, so the copier and updater CheckedChanged handlers
        ' raised by the assignments below do not call back in. Assigning
        ' Check_for_KB5014025.Checked raises that box's own handler, which this flag does not hold
        ' back.
        Iam_in_Check_enable_copier = True

        If Create_copier.Enabled Then
            Old_Create_copier_Checked = Create_copier.Checked
            Old_Create_Updater_Checked = Create_Updater.Checked
        End If

        If Check_for_KB5014025.Enabled Then
            Old_Check_for_KB5014025_Checked = Check_for_KB5014025.Checked
        End If

        ' The label is hidden and red by default. Each blocking branch sets its text and shows it,
        ' and the "Nothing to do here" case turns it green.
        Me.Create_Copier_error.Visible = False
        Me.Create_Copier_error.ForeColor = Color.Red

        If RTM_FILES_FOUND Then
            Me.Create_Copier_error.Text = "Remove beta packages" & vbCrLf & "to enable Copier and Updater"
            Me.Create_Copier_error.Visible = True

            Create_copier.Checked = False
            Create_copier.Enabled = False
            Create_Updater.Checked = False
            Create_Updater.Enabled = False
            Check_for_KB5014025.Checked = False
            Check_for_KB5014025.Enabled = False
        Else
            ' With no update to download there is nothing to copy. The section stays open only
            ' when the KB5014025 option may still be used.
            If Index_of_last_Update_to_Download = 0 And Not we_can_enable_Check_for_KB5014025 Then
                Me.Create_Copier_error.Text = "Nothing to do here"
                Me.Create_Copier_error.ForeColor = Color.Green
                Me.Create_Copier_error.Visible = True

                Create_copier.Checked = False
                Create_copier.Enabled = False
                Create_Updater.Checked = False
                Create_Updater.Enabled = False
                Check_for_KB5014025.Checked = False
                Check_for_KB5014025.Enabled = False
            Else
                ' -1 is the missing-folder value from Check_Repository. The message also names the
                ' working folder when that folder is missing as well.
                If Number_of_Files_missing_in_Repo = -1 Then
                    Me.Create_Copier_error.Visible = True
                    If Not My.Computer.FileSystem.DirectoryExists(Working_Folder.Text) Then
                        Me.Create_Copier_error.Text = "create working and repo folder" & vbCrLf & "to enable Copier and Updater"
                    Else
                        Me.Create_Copier_error.Text = "create repo folder" & vbCrLf & "to enable Copier and Updater"
                    End If
                    Me.Create_Copier_error.Visible = True
                    Create_copier.Checked = False
                    Create_copier.Enabled = False
                    Create_Updater.Checked = False
                    Create_Updater.Enabled = False
                    Check_for_KB5014025.Checked = False
                    Check_for_KB5014025.Enabled = False
                Else
                    ' A repository that exists without a working folder still blocks the copier
                    ' and the updater.
                    If Not My.Computer.FileSystem.DirectoryExists(Working_Folder.Text) Then
                        Me.Create_Copier_error.Visible = True
                        Me.Create_Copier_error.Text = "create working folder" & vbCrLf & "to enable Copier"
                        Me.Create_Copier_error.Visible = True
                        Create_copier.Checked = False
                        Create_copier.Enabled = False
                        Create_Updater.Checked = False
                        Create_Updater.Enabled = False
                        Check_for_KB5014025.Checked = False
                        Check_for_KB5014025.Enabled = False
                    Else
                        ' everything is clear enable the copier

                        Create_copier.Checked = Old_Create_copier_Checked
                        ' All checks have passed, so the saved choices come back; the KB5014025
                        ' box comes back only when Load allowed it.
                        Create_copier.Enabled = True
                        Create_Updater.Checked = Old_Create_Updater_Checked
                        Create_Updater.Enabled = True
                        If we_can_enable_Check_for_KB5014025 Then
                            Check_for_KB5014025.Checked = Old_Check_for_KB5014025_Checked
                            Check_for_KB5014025.Enabled = True
                        End If

                    End If
                End If
            End If
        End If


        Iam_in_Check_enable_copier = False


    End Sub

    ''' <summary>
    ''' Finds the last usable position. It starts from Updates_to_Add and moves on while the next
    ''' super_ADD entry is nonzero, so the loop stops only at a zero entry. Example: Updates_to_Add
    ''' = 3, super_ADD(4) = 17, super_ADD(5) = 9 and super_ADD(6) = 0 give 5.
    ''' </summary>
    Private Function Updates_to_Add_x() As Integer

        Updates_to_Add_x = Updates_to_Add

        Do While super_ADD(Updates_to_Add_x + 1) <> 0
            Updates_to_Add_x += 1
        Loop

        ' Stored before the gating routines run, since both read it; each of them runs only if it
        ' is not already active.
        Index_of_last_Update_to_Download = Updates_to_Add_x

        If Iam_in_Check_enable_downloader = False Then
            Check_enable_downloader()
        End If
        If Iam_in_Check_enable_copier = False Then
            Check_enable_copier()
        End If
        Return Updates_to_Add_x
    End Function


    Private Sub Browse_Repo_Folder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Browse_Repo_Folder.Click

        Dim FolderBrowser1 = New FolderBrowserDialog

        With FolderBrowser1

            .ShowNewFolderButton = True

            If My.Computer.FileSystem.DirectoryExists(Repo_Folder.Text) Then
                .SelectedPath = Repo_Folder.Text
            End If

            .Description = "Select the <windows update repository> folder"

            Dim dlgresult As DialogResult = .ShowDialog()
            If dlgresult = Windows.Forms.DialogResult.OK Then

                'Den in der TextBox angegebenen Speicherort in einer Stringvariable abspeichern.
                Dim tmppath As String = .SelectedPath

                If Not tmppath = "" Then

                    ' Neuen Pfad setzen
                    Repo_Folder.Text = tmppath

                End If
            End If
        End With
        FolderBrowser1 = Nothing

    End Sub

    Private Sub Repo_Folder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repo_Folder.TextChanged
        Check_Repo_Folder()
    End Sub

    Private Sub Check_Repo_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Repo_Folder_Check_Button.Click

        ' Manual recount, for example after files were placed into the folder by other means.
        Check_Repository()
    End Sub

    ''' <summary>
    ''' Marks the repository box red when the folder is missing and shows the check button only when
    ''' the folder exists. It then recounts, unless a Check_Repository call is already running.
    ''' </summary>
    Private Sub Check_Repo_Folder()
        If Testlauf.Text = "Testlauf" Then
            Exit Sub
        End If

        Dim Default_number_of_files_to_download As Integer

        ' The Static keeps the first color seen, which is used to undo the red marking.
        Static StandardBackground As Color = Repo_Folder.BackColor

        Default_number_of_files_to_download = 0

        If Not My.Computer.FileSystem.DirectoryExists(Repo_Folder.Text) Then

            Repo_Folder.BackColor = System.Drawing.Color.Red
            Repo_Folder_not_found.Visible = True
            Repo_Folder_not_found.Text = "folder does not exist"
            Me.Repo_Folder_Check_Button.Visible = False
        Else
            Repo_Folder.BackColor = StandardBackground
            Repo_Folder_not_found.Visible = False
            Repo_Folder_not_found.Text = ""
            Me.Repo_Folder_Check_Button.Visible = True

        End If

        If Iam_in_Check_Repository = False Then
            Check_Repository()
        End If

    End Sub

    ''' <summary>
    ''' Recounts the listed update files missing from the repository folder, updates the label and
    ''' returns the count, or -1 when the folder is missing. Updates_to_Add_x runs the gating
    ''' routines as a side effect, with the count just reset to 0; they run again at the end with
    ''' the final count. The flag stays set throughout, so folder and checkbox handlers raised
    ''' meanwhile do not start a nested recount.
    ''' </summary>
    Public Function Check_Repository() As Integer
        Iam_in_Check_Repository = True
        Number_of_Files_missing_in_Repo = 0

        Index_of_last_Update_to_Download = Updates_to_Add_x()

        If System.IO.Directory.Exists(Repo_Folder.Text) Then
            'Directory Exists

            'SuperSeded
            For i = 1 To Index_of_last_Update_to_Download
                ' Each position maps through super_ADD to a PackInput entry. Entries without a
                ' first download path are skipped and never counted. A file counts as present if
                ' the listed name, or with USE_cab_Files the same name ending in .cab, exists with
                ' an accepted size: with "a.msu", a valid "a.cab" alone is enough. Without
                ' USE_cab_Files, both tests check the same name.
                With PackInput(super_ADD(i))
                    If .KB = 2976897 Then
                        i = i ' netframework 
                    End If
                    Dim tmppath As String
                    Dim local_exists, local_exists2 As Boolean
                    If .Down_load_path1 <> "" Then
                        tmppath = .filename
                        If USE_cab_Files Then
                            tmppath = .filename.Replace(".msu", ".cab")
                        End If

                        local_exists = IO.File.Exists(Repo_Folder.Text & "\" & .filename) And File_Size_of_existing_update_is_ok(Repo_Folder.Text & "\" & .filename, PackInput(super_ADD(i)))
                        local_exists2 = IO.File.Exists(Repo_Folder.Text & "\" & tmppath) And File_Size_of_existing_update_is_ok(Repo_Folder.Text & "\" & tmppath, PackInput(super_ADD(i)))

                        If Not local_exists And Not local_exists2 Then
                            Number_of_Files_missing_in_Repo += 1
                        End If
                    Else
                        Continue For
                    End If
                End With
            Next
            ' Zero missing enables OK and runs the downloader gating at once. Otherwise the label
            ' shows the count in red, for example "3 files missing".
            Select Case Number_of_Files_missing_in_Repo
                Case 0
                    Repo_Folder_not_found.Text = "No files missing"
                    Repo_Folder_not_found.ForeColor = System.Drawing.Color.Green
                    OK_Button.Enabled = True
                    Check_enable_downloader()

                Case 1
                    Repo_Folder_not_found.Text = "1 file missing"
                    Repo_Folder_not_found.ForeColor = System.Drawing.Color.Red

                Case Else
                    Repo_Folder_not_found.Text = Number_of_Files_missing_in_Repo & " files missing"
                    Repo_Folder_not_found.ForeColor = System.Drawing.Color.Red

            End Select
            Repo_Folder_not_found.Visible = True
        Else
            'Directory Doesn't Exist
            Repo_Folder_not_found.Text = "folder does not exist"
            Repo_Folder_not_found.ForeColor = System.Drawing.Color.Red
            Repo_Folder_not_found.Visible = True

            ' -1 tells both gating routines that the folder is missing, which is distinct from 0
            ' missing files.
            Number_of_Files_missing_in_Repo = -1
        End If

        ' The return value is set here. Download_finished compares it with 0 to decide whether the
        ' download button stays usable.
        Check_Repository = Number_of_Files_missing_in_Repo
        ' enable downloader
        If Iam_in_Check_enable_downloader = False Then
            Check_enable_downloader()
        End If
        If Iam_in_Check_enable_copier = False Then
            Check_enable_copier()
        End If

        Iam_in_Check_Repository = False

    End Function

    ''' <summary>
    ''' Decides whether the download option can be used and whether OK is enabled, saving the
    ''' checked state only while the box is enabled. The order is RTM files, then nothing listed,
    ''' then a missing folder (-1), then no file missing; in each of these OK is enabled and the box
    ''' is normally forced off. Only with files missing is the saved choice restored, and then OK
    ''' and the start button exclude each other: with 3 missing and the box checked, OK is disabled
    ''' and Start is enabled.
    ''' </summary>
    Private Sub Check_enable_downloader()
        ' The flag is set for the whole routine. Download_missing_updates_CheckedChanged, raised
        ' by the assignments below, therefore does not call back in, but it still shows or hides
        ' the download controls.
        Iam_in_Check_enable_downloader = True
        Download_missing_updates_error.Visible = False

        If Download_missing_updates.Enabled Then
            Old_Download_missing_updates_Checked = Download_missing_updates.Checked
        End If

        If RTM_FILES_FOUND Then
            OK_Button.Enabled = True

            Download_missing_updates_error.Text = "Remove packages" & vbCrLf & "to enable downloader"
            Download_missing_updates_error.Visible = True
            Download_missing_updates.Checked = False
            Download_missing_updates.Enabled = False

        Else
            If Index_of_last_Update_to_Download = 0 Then
                OK_Button.Enabled = True
                Download_missing_updates.Checked = False
                Download_missing_updates.Enabled = False
            Else
                If Number_of_Files_missing_in_Repo = -1 Then
                    Download_missing_updates_error.Visible = True
                    Me.Download_missing_updates.Checked = False
                    Download_missing_updates.Enabled = False

                    ' no Repo: you cannot create a remover or copier
                    OK_Button.Enabled = True
                Else
                    If Number_of_Files_missing_in_Repo = 0 Then
                        ' all files are available 
                        OK_Button.Enabled = True
                        ' After a download, a complete repository keeps the box as it was, so the
                        ' download controls stay visible.
                        If I_have_downloaded_something = False Then
                            Me.Download_missing_updates.Checked = False
                            Download_missing_updates.Enabled = False
                        End If

                    Else

                        Download_missing_updates.Checked = Old_Download_missing_updates_Checked
                        Download_missing_updates.Enabled = True

                        OK_Button.Enabled = Not Download_missing_updates.Checked
                        Start_Stop_Download.Enabled = Download_missing_updates.Checked

                    End If

                End If
            End If


        End If
        Iam_in_Check_enable_downloader = False

    End Sub

    ''' <summary>
    ''' Returns early on the Testlauf text. The gating may change Checked again, and the rest of the
    ''' handler reads the final value to show or hide the thread count, rate, ETA and start button.
    ''' </summary>
    Private Sub Download_missing_updates_CheckedChanged(sender As Object, e As EventArgs) Handles Download_missing_updates.CheckedChanged
        If Testlauf.Text = "Testlauf" Then
            Exit Sub
        End If
        If Iam_in_Check_enable_downloader = False Then
            Check_enable_downloader()
        End If


        If Download_missing_updates.Checked Then

            CheckBox_Show_download_details.Visible = True
            CheckBox_Show_download_details.Enabled = True
            CheckBox_Show_download_details.Checked = Old_CheckBox_Show_download_details_Checked

            Me.Max_threads_text.Visible = True
            UpDownBox_MaxNumberofThreads.Visible = True
            Threads_text.Visible = True
            Num_of_acitve_thread_text.Visible = True
            Download_rate_text.Visible = True
            Download_Rate.Visible = True
            max_eta_text.Visible = True
            ETA_time.Visible = True
            Start_Stop_Download.Visible = True


        Else

            CheckBox_Show_download_details.Visible = False
            ' Saved before the box is forced off, so checking the download option again restores
            ' it.
            Old_CheckBox_Show_download_details_Checked = CheckBox_Show_download_details.Checked
            CheckBox_Show_download_details.Checked = False
            CheckBox_Show_download_details.Enabled = False
            Me.Max_threads_text.Visible = False
            UpDownBox_MaxNumberofThreads.Visible = False
            Threads_text.Visible = False
            Num_of_acitve_thread_text.Visible = False
            Download_rate_text.Visible = False
            Download_Rate.Visible = False
            max_eta_text.Visible = False
            ETA_time.Visible = False
            Start_Stop_Download.Visible = False

            OK_Button.Enabled = True
        End If

    End Sub

    Private Sub CheckBox_Show_download_details_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Show_download_details.CheckedChanged
        ' show_download_details is a shared string, set to "TRUE" or "FALSE" here. Each worker
        ' reads it in Download_File_thread before a file starts, so a change applies from the next
        ' file on.
        SyncLock show_download_details
            If CheckBox_Show_download_details.Checked Then
                show_download_details = "TRUE"
            Else
                show_download_details = "FALSE"
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Writes the new thread limit only if MaxNumberofThreads still holds the value read just
    ''' before. While downloads run below the new limit, CreateThreads starts threads in free slots.
    ''' A lower limit makes surplus workers leave at the top of their loop, where they compare the
    ''' running count with the limit: with four running and the limit set to 2, workers exit while
    ''' the count is above 2. With no download running, a limit of 0 is turned back into 1.
    ''' </summary>
    Private Sub UpDownBox_MaxNumberofThreads_ValueChanged(sender As Object, e As EventArgs) Handles UpDownBox_MaxNumberofThreads.ValueChanged
        Dim tmpCompl As Integer
        tmpCompl = Interlocked.Read(MaxNumberofThreads)
        Interlocked.CompareExchange(MaxNumberofThreads, CInt(UpDownBox_MaxNumberofThreads.Value), tmpCompl)

        If Interlocked.Read(Number_of_Threads_Running) > 0 And Interlocked.Read(Number_of_Threads_Running) < Interlocked.Read(MaxNumberofThreads) Then
            CreateThreads()
        Else
            If Equals(MaxNumberofThreads, 0) And Interlocked.Read(Number_of_Threads_Running) = 0 Then
                Interlocked.CompareExchange(MaxNumberofThreads, 1, 0)
                UpDownBox_MaxNumberofThreads.Value = 1S
            End If
        End If
    End Sub

    Private Sub Start_Stop_Download_Click(sender As Object, e As EventArgs) Handles Start_Stop_Download.Click

        ' The button text doubles as the state: "Download" starts a run and any other text
        ' cancels. Starting locks the folder, the download option, OK and Cancel, holds the
        ' downloader flag so gating does not run meanwhile, and sizes the progress bar to the
        ' missing count. Threads start only if the limit is above 0 and none are running; only
        ' then does Timer1 poll every 200 ms and the text become "Cancel".
        If Start_Stop_Download.Text = "Download" Then

            Dim NewState As Boolean = False
            Iam_in_Check_enable_downloader = True
            Me.Start_Stop_Download.Enabled = False
            Me.Repo_Folder.Enabled = NewState
            Me.Browse_Repo_Folder.Enabled = NewState
            Me.Download_missing_updates.Enabled = NewState
            Me.OK_Button.Enabled = NewState
            Me.CANCEL_Button.Enabled = NewState

            Action_Text.Text = "Downloading ..."
            Action_Text.Visible = True
            ProgressBar1.Visible = True
            Outputfilename.Visible = True
            ProgressBar1.Maximum = Number_of_Files_missing_in_Repo
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            ProgressBar1.Step = 1
            Outputfilename.Text = "number of downloaded files: "
            max_rate = 0

            If Interlocked.Read(MaxNumberofThreads) > 0 And Interlocked.Read(Number_of_Threads_Running) = 0 Then
                CreateThreads()
                Timer1.Interval = 200
                Timer1.Start()
                Start_Stop_Download.Text = "Cancel"
            End If
            Start_Stop_Download.Enabled = True

        Else
            ' Cancel
            If Interlocked.Read(Number_of_Threads_Running) Then
                ' The If above treats any nonzero running count as True. CancelThreads blocks
                ' until each worker has ended, and the shorter timer interval speeds up the next
                ' rate refresh.
                Me.Start_Stop_Download.Enabled = False
                CancelThreads()
                Timer1.Interval = 40
                Application.DoEvents()
            End If
            ' Runs whether or not a thread was running, restoring the controls and recounting the
            ' repository.
            Download_finished(True)
        End If
    End Sub

    ''' <summary>
    ''' Matches the Save setters, so a worker thread can have them run on the UI thread through
    ''' Invoke.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal [text] As String)

    ''' <summary>
    ''' Called through Invoke after each successful download; the text argument is not used. The bar
    ''' value is capped at its maximum, so with a maximum of 3, a fourth success leaves it at 3.
    ''' </summary>
    Public Sub SetNumberOfDownloadedFilesSave(ByVal [text] As String)
        ProgressBar1.Value = Math.Min(ProgressBar1.Value + 1, ProgressBar1.Maximum)
        Outputfilename.Text = "# of downloaded files: " & ProgressBar1.Value
    End Sub

    ''' <summary>
    ''' Ends a run. It re-enables the folder, the download option and Cancel according to the
    ''' argument, marks that something was downloaded and checks the download box. The guard is
    ''' cleared only after that, so the CheckedChanged raised here shows the download controls
    ''' without running the gating. Check_Repository then recounts: 0 missing disables Start and
    ''' enables OK; otherwise OK stays off.
    ''' </summary>
    Private Sub Download_finished(ByVal enable_disable As Boolean)

        Me.Repo_Folder.Enabled = enable_disable
        Me.I_have_downloaded_something = True
        Me.Browse_Repo_Folder.Enabled = enable_disable

        Me.CANCEL_Button.Enabled = enable_disable
        Me.Download_missing_updates.Enabled = enable_disable
        Me.Download_missing_updates.Checked = True
        Me.Iam_in_Check_enable_downloader = False

        Start_Stop_Download.Text = "Download"
        If Check_Repository() = 0 Then
            Start_Stop_Download.Enabled = False
            OK_Button.Enabled = True
        Else
            Start_Stop_Download.Enabled = enable_disable
            OK_Button.Enabled = False
        End If
        ' The running count is reset only when re-enabling. A limit of 0 becomes 1 and the spinner
        ' is set from the limit; its ValueChanged then finds no running thread and starts none.
        ' The work cursor then goes back to 1.
        If enable_disable Then
            Interlocked.Exchange(Number_of_Threads_Running, 0)
        End If
        Interlocked.CompareExchange(MaxNumberofThreads, 1, 0)

        Me.UpDownBox_MaxNumberofThreads.Value = Interlocked.Read(MaxNumberofThreads)
        Interlocked.Exchange(Next_file_to_test, 1)
    End Sub

    ''' <summary>
    ''' Sets the running-thread label; it fits SetTextCallback for use through Invoke.
    ''' </summary>
    Public Sub SetNumberOfRunningThreadsSave(ByVal [text] As String)
        Num_of_acitve_thread_text.Text = [text]
    End Sub

    ''' <summary>
    ''' Stops every worker. The cancel flag is raised first, and workers test it at the top and
    ''' bottom of their loop; the thread spinner and details box are then locked so neither changes
    ''' during the stop. Each slot is waited on while messages are pumped, because a worker may be
    ''' blocked in Me.Invoke until this UI thread processes its call. The counters and cursor are
    ''' reset, and the flag is cleared, only after all threads have ended, so no worker sees the
    ''' flag cleared and goes on.
    ''' </summary>
    Private Sub CancelThreads()

        Interlocked.Exchange(cancel_all_downloads, 1)

        UpDownBox_MaxNumberofThreads.Enabled = False
        Me.CheckBox_Show_download_details.Enabled = False

        ' Slots are walked from the last one down to 0; empty or ended slots are passed over.
        For id As Integer = downloadthread.Length - 1 To 0 Step -1
            If Not downloadthread(id) Is Nothing Then
                If downloadthread(id).IsAlive Then
                    Do While downloadthread(id).IsAlive
                        Application.DoEvents()
                        ' Mono: the worker needs the drawing lock that this pump holds (see
                        ' Wait_for_getout) to end; Wait lends it for a moment.
                        SyncLock Download_Rates_of_Threads
                            Monitor.Wait(Download_Rates_of_Threads, 10)
                        End SyncLock
                    Loop
                End If
            End If
        Next
        Number_of_Threads_Running = 0
        Interlocked.Exchange(Next_file_to_test, 1)
        UpDownBox_MaxNumberofThreads.Enabled = True
        Me.CheckBox_Show_download_details.Enabled = True
        Interlocked.Exchange(cancel_all_downloads, 0)
        If Not Iam_in_Check_Repository Then
            Check_Repository()
        End If
    End Sub

    ''' <summary>
    ''' Fills slots 1 to MaxNumberofThreads. A slot with a live thread is kept; any other slot gets
    ''' a new background thread at lowest priority running Create_Thread with the slot number.
    ''' Example: a limit of 3 with only slot 2 alive starts new threads in slots 1 and 3. Background
    ''' threads do not keep the process running on exit.
    ''' </summary>
    Private Sub CreateThreads()

        For idx As Long = 1 To Interlocked.Read(MaxNumberofThreads)

            If Not (downloadthread(idx) Is Nothing) Then
                If downloadthread(idx).IsAlive Then
                    Continue For
                End If
            End If
            Dim threadStart As New ParameterizedThreadStart(AddressOf Create_Thread)
            downloadthread(idx) = New Thread(threadStart)
            downloadthread_id(idx) = downloadthread(idx).ManagedThreadId
            downloadthread(idx).IsBackground = True
            downloadthread(idx).Priority = ThreadPriority.Lowest
            downloadthread(idx).Start(idx)

        Next
    End Sub

    ''' <summary>
    ''' Worker loop of one download thread. The running count goes up on entry and down in Finally.
    ''' Each pass leaves if the count exceeds the limit or cancel is set, then claims the next
    ''' position. It skips that position when the file is already present or has no source;
    ''' otherwise it downloads the file and advances the progress bar.
    ''' </summary>
    Sub Create_Thread(ByVal Thread_number As Object)
        Try
            Dim tmppath, Reposource, Reposource_file, Reposource_cab As String
            Dim reposource_local_exists, reposource_cab_local_exists As Boolean

            Dim Downloadresult As Boolean

            Interlocked.Increment(Number_of_Threads_Running)

            While True

                If Interlocked.Read(Number_of_Threads_Running) > Interlocked.Read(MaxNumberofThreads) Then
                    Exit Sub
                End If

                If Equals(cancel_all_downloads, 1) Then
                    Exit Sub
                End If

                Dim my_thread_number As Integer = CInt(Thread_number)
                Dim my_next_file_to_download As Integer = 0

                ' Reading and incrementing the cursor under one lock gives each position to one
                ' thread. Example: with the cursor at 4 and a last index of 5, the first thread
                ' takes 4, the second takes 5, and the next claim reads 6 and exits. Leaving the
                ' SyncLock by Exit Sub releases the lock.
                SyncLock (mySyncLockValue)
                    ' next_file_to_test: index with 0.. to_add.count - 1
                    my_next_file_to_download = Interlocked.Read(Next_file_to_test)

                    If my_next_file_to_download > Index_of_last_Update_to_Download Then
                        Exit Sub
                    End If
                    'set next update_to_download_to_test
                    Interlocked.Increment(Next_file_to_test)
                End SyncLock

                ' The folder text is copied once per file, so the paths below stay fixed for this
                ' file even if the box changes.
                SyncLock (Repo_Folder.Text)
                    Reposource = Repo_Folder.Text
                End SyncLock

                With PackInput(super_ADD(my_next_file_to_download))
                    tmppath = .filename

                    If USE_cab_Files Then
                        tmppath = .filename.Replace(".msu", ".cab")
                    End If

                    Reposource_file = Reposource & "\" & .filename
                    Reposource_cab = Reposource & "\" & tmppath

                    ' Same present-file test as Check_Repository, so a file fetched since the last
                    ' count is not downloaded twice.
                    reposource_local_exists = IO.File.Exists(Reposource_file) And File_Size_of_existing_update_is_ok(Reposource_file, PackInput(super_ADD(my_next_file_to_download)))
                    reposource_cab_local_exists = IO.File.Exists(Reposource_cab) And File_Size_of_existing_update_is_ok(Reposource_cab, PackInput(super_ADD(my_next_file_to_download)))

                    If Not reposource_local_exists And Not reposource_cab_local_exists And Not .Down_load_path1 = "" Then

                        Dim ProgramPath As URL_Filepath

                        ' The three sources are passed on without surrounding double quotes.
                        ' InfoText drops a negative sign on the KB value, so -123456 shows as
                        ' "KB123456". FileName is the full target path and FilePath is the folder.
                        ProgramPath.URL1 = .Down_load_path1.Trim(""""c)
                        ProgramPath.URL2 = .Down_load_path2.Trim(""""c)
                        ProgramPath.URL3 = .Down_load_path3.Trim(""""c)
                        ProgramPath.FilePath = Reposource
                        ProgramPath.wait_for_close_pressed = False
                        ProgramPath.InfoText = "KB" & Math.Abs(.KB)
                        ProgramPath.thread_number = CInt(Thread_number)
                        ProgramPath.FileName = Reposource_file

                        ProgramPath.Name_to_show = .filename
                        Downloadresult = Download_File_thread(ProgramPath)

                        If Downloadresult Then
                            ' On a worker thread InvokeRequired is True, and the progress update
                            ' runs on the UI thread through Invoke, which blocks this thread until
                            ' the UI processes the call; the else branch covers the case where no
                            ' marshaling is needed.
                            If Num_of_acitve_thread_text.InvokeRequired Then
                                Dim d As New SetTextCallback(AddressOf Me.SetNumberOfDownloadedFilesSave)
                                Me.Invoke(d, New Object() {""})
                            Else
                                ProgressBar1.Value = Math.Min(ProgressBar1.Value + 1, ProgressBar1.Maximum)
                                Outputfilename.Text = "# of downloaded files: " & ProgressBar1.Value
                            End If
                        End If

                        SyncLock Download_Rates_of_Threads ' Mono (see Download_File_thread)
                            Application.DoEvents()
                        End SyncLock
                    End If
                End With

                ' The cancel flag is also tested after every file, so a cancel ends the loop once
                ' the current file is done.
                If Equals(cancel_all_downloads, 0) Then
                Else
                    Exit While
                End If
            End While
            Exit Sub

        Catch ex As ThreadAbortException
        Catch ex As Exception
            ' Other errors are shown together with the slot number; a thread abort is caught above
            ' without a message.
            MessageBox.Show("Error: Create_Thread " & CInt(Thread_number) & vbCrLf & ex.Message & vbCrLf)
        Finally
            ' Runs on every exit, including the Exit Sub paths inside the loop, so the increment
            ' made on entry is always undone and Timer1_Tick and the spinner see the thread as
            ' gone.
            Interlocked.Decrement(Number_of_Threads_Running)

        End Try
    End Sub

    ''' <summary>
    ''' Downloads one file through a Download_File window and returns True only when the window
    ''' reports "complete". The window is created, set up and polled under the shared lock; only the
    ''' start of the download runs outside it.
    ''' </summary>
    Function Download_File_thread(ByVal URL_and_filepath As URL_Filepath) As Boolean
        Download_File_thread = False
        Dim my_thread_number As Integer = URL_and_filepath.thread_number

        Dim myDownloadfrm As Download_File
        ' One window at a time: Mono's text drawing is not thread-safe (see Download_File).
        SyncLock Download_Rates_of_Threads
            myDownloadfrm = New Download_File
        End SyncLock
        Try

            Dim check_details As Boolean = False

            ' Mono: the window is set up, drawn and waited for under the lock that the main thread's
            ' pump takes too (Wait_for_getout); only the download itself runs outside it.
            SyncLock Download_Rates_of_Threads
                myDownloadfrm.Visible = False

                myDownloadfrm.StartPosition = FormStartPosition.Manual
                myDownloadfrm.Thread_number = my_thread_number  ' actually of no interest
                ' find Thread position
                ' Define the number of windows shown
                ' how many windows can I place on the screen
                ' define position of border
                ' Location+size > primary screen ==> next line
                ' first window horizontal position: right border - width-window - frame
                ' line heigt >form_height =  top position 
                If thread_position(my_thread_number).IsEmpty Then
                    ' First download on this thread number. The window is placed from the right
                    ' screen edge, 20 pixels further left and 30 pixels further down per thread
                    ' number, and kept on screen. Example: a 1920 by 1080 screen, a 400 by 150
                    ' window and thread 3 give X = 1920 - 400 - 60 = 1460 and Y = Min(930, 90) =
                    ' 90. If the window would run off the left or bottom edge, that coordinate
                    ' becomes 0.
                    Dim pos As Point
                    If Screen.PrimaryScreen.Bounds.Width - myDownloadfrm.Size.Width - 20 * my_thread_number < 0 Then
                        pos.X = 0
                    Else
                        pos.X = Math.Max(0, Screen.PrimaryScreen.Bounds.Width - myDownloadfrm.Size.Width - 20 * my_thread_number)
                    End If
                    If my_thread_number * 30 + myDownloadfrm.Size.Height > Screen.PrimaryScreen.Bounds.Height Then
                        pos.Y = 0
                    Else
                        pos.Y = Math.Min(Screen.PrimaryScreen.Bounds.Height - myDownloadfrm.Size.Height, my_thread_number * 30)
                    End If

                    thread_position(my_thread_number) = pos
                End If

                myDownloadfrm.Text = URL_and_filepath.FileName & " - download"
                myDownloadfrm.Location = thread_position(my_thread_number)

                ' URL3 is assigned as a plain member of the form, while URL1 and URL2 go into text
                ' controls.
                myDownloadfrm.URL1.Text = URL_and_filepath.URL1
                myDownloadfrm.URL2.Text = URL_and_filepath.URL2
                myDownloadfrm.URL3 = URL_and_filepath.URL3
                myDownloadfrm.URL_show.Text = URL_and_filepath.Name_to_show
                If my_thread_number = 0 Then
                    myDownloadfrm.ToolTip1.SetToolTip(myDownloadfrm, myDownloadfrm.URL_show.Text)
                End If
                myDownloadfrm.Download_Dir.Text = URL_and_filepath.FilePath
                myDownloadfrm.KBnumber.Text = URL_and_filepath.InfoText
                ' start download in form
                myDownloadfrm.Timer1.Interval = 500
                myDownloadfrm.Timer1.Start()

                SyncLock (show_download_details)
                    ' Snapshot of the details choice, used for this file only.
                    check_details = (show_download_details = "TRUE")
                End SyncLock
            End SyncLock

            ' With details, the window is shown and its download button clicked. Without details,
            ' the window stays hidden and cmdDownload_Direct is called instead.
            If check_details Then
                SyncLock Download_Rates_of_Threads ' Mono (see above)
                    myDownloadfrm.Visible = True
                    myDownloadfrm.Location = thread_position(my_thread_number)
                End SyncLock
                myDownloadfrm.cmdDownload.PerformClick()
            Else
                myDownloadfrm.Visible = False
                myDownloadfrm.cmdDownload_Direct()
            End If

            SyncLock Download_Rates_of_Threads ' Mono (see above)
                Application.DoEvents() ' nur wenn es nicht cancelled wurde

                Dim state_of_file_download As String

                ' Polls the status text in Diftime. "complete" sets True and, when
                ' wait_for_close_pressed is set, first shows the window as a dialog; "aborted" and
                ' any status not listed end the loop. "cancelled", "failed" and "search" show the
                ' window as a dialog and then read the status again, so the loop ends only on an
                ' ending status. If the status then reads "complete", the result is True. The lock
                ' is held throughout, so while a dialog is open the other workers wait at their
                ' next use of it.
                Do While True
                    ' Another thread's dialog may have disabled it (Mono), and ShowDialog refuses that.
                    myDownloadfrm.Enabled = True
                    state_of_file_download = myDownloadfrm.Diftime.Text
                    Select Case state_of_file_download

                        Case "complete"
                            Download_File_thread = True
                            If URL_and_filepath.wait_for_close_pressed Then
                                myDownloadfrm.Visible = False
                                myDownloadfrm.Timer1.Interval = 500
                                myDownloadfrm.Timer1.Start()
                                myDownloadfrm.TopMost = True
                                myDownloadfrm.ShowDialog()
                                myDownloadfrm.TopMost = False
                                Exit Do
                            Else
                                Exit Do
                            End If

                        Case "cancelled"
                            myDownloadfrm.Visible = False
                            myDownloadfrm.Timer1.Interval = 500
                            myDownloadfrm.Timer1.Start()
                            myDownloadfrm.ShowDialog()

                        Case "failed"
                            ' A failed download is shown centered and on top of other windows.
                            myDownloadfrm.StartPosition = FormStartPosition.CenterScreen
                            myDownloadfrm.Visible = False
                            myDownloadfrm.Timer1.Interval = 500
                            myDownloadfrm.Timer1.Start()
                            myDownloadfrm.TopMost = True
                            myDownloadfrm.ShowDialog()
                            myDownloadfrm.TopMost = False

                        Case "aborted"
                            myDownloadfrm.Visible = False
                            Exit Do
                        ' "search" opens a search for the KB text, encoded with
                        ' Uri.EscapeDataString, in the default handler, then shows the dialog.
                        Case "search"
                            ' incomplete search
                            System.Diagnostics.Process.Start("http://tool-site.example/searchapi1.php?pattern=" & Uri.EscapeDataString(myDownloadfrm.KBnumber.Text))
                            myDownloadfrm.Visible = False

                            myDownloadfrm.Timer1.Interval = 500
                            myDownloadfrm.Timer1.Start()
                            myDownloadfrm.TopMost = True
                            myDownloadfrm.ShowDialog()
                        Case Else
                            Exit Do
                    End Select

                Loop
            End SyncLock
        Catch ex As ThreadAbortException
        Catch ex As Exception
            MessageBox.Show("Error: Download_File_thread" & vbCrLf & ex.Message & vbCrLf)
        Finally
            SyncLock Download_Rates_of_Threads ' Mono (see above)
                ' If something went wrong: frmDownload is left open
                ' Modeless windows don't look nice here
                ' therefore
                ' Problems: if you cancel a download and the download started in auto mode ==> window is not visible
                thread_position(my_thread_number) = myDownloadfrm.Location
                ' Mono ignores Close on a form that another thread's dialog has disabled.
                myDownloadfrm.Enabled = True
                myDownloadfrm.Close()
            End SyncLock
        End Try

    End Function

    ''' <summary>
    ''' Runs every 200 ms during a run and every 40 ms after a cancel. It sums the per-slot rates
    ''' and takes the largest remaining time over live threads only. The ETA shows total hours
    ''' without wrapping: 26 hours, 5 minutes and 7 seconds read "26:05:07". When no thread is alive
    ''' but the button still reads "Cancel", the run is over and Download_finished runs.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' timer if there are running 'DownloadFile' threads
        ' Mono's ShowDialog of a failed download disables this form too; Cancel must stay usable.
        Me.Enabled = True

        Dim threads_are_running As Integer = 0

        Dim total_rate_in_sec As Long = 0
        Dim ETA As TimeSpan = New TimeSpan(0)   ' longest running download: max_eta_thread

        For idx = 1 To 10

            If (downloadthread(idx) IsNot Nothing) Then

                If (downloadthread(idx).IsAlive) Then

                    ' need to get all downloaded blocks, during the last second 
                    total_rate_in_sec += Download_Rates_of_Threads(idx)
                    If ETA < Download_Ticks_Remaining(idx) Then
                        ETA = Download_Ticks_Remaining(idx)
                    End If
                    threads_are_running += 1
                End If
            End If
        Next

        ' Peak since the last Download click.
        If total_rate_in_sec > max_rate Then
            max_rate = total_rate_in_sec
        End If

        Download_Rate.Text = FormatFileSize(total_rate_in_sec, True) & "it/sec  Max: " & FormatFileSize(max_rate, True) & "it/sec"

        ETA_time.Text = Int(ETA.TotalHours).ToString("00:") & ETA.Minutes.ToString("00:") & ETA.Seconds.ToString("00")

        If threads_are_running = 0 And Start_Stop_Download.Text = "Cancel" Then
            ' ==> downloads are finished
            Download_finished(True)
        End If

        Num_of_acitve_thread_text.Text = threads_are_running

    End Sub

    ''' <summary>
    ''' Keeps the two output choices exclusive: checking one unchecks the other, and unchecking one
    ''' checks the other. The nested event stops after one step: unchecking Excel here raises its
    ''' handler, which sets this box to True, already its value, so no further event fires.
    ''' OpenFile's text and icon name the viewer, and the box is enabled and checked only if that
    ''' viewer can start.
    ''' </summary>
    Private Sub Create_file_for_Notepad_CheckedChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles Create_Outputfile_Notepad.CheckedChanged
        If Create_Outputfile_Notepad.Checked Then
            Create_Outputfile_Excel.Checked = False
            If Open_in_CSVFileView_possible Then
                OpenFile.Text = "&Open BRITENIX-Output File with CSVView"
                Me.Program_to_Open_with_Icon.Image = My.Resources.CSVview
            Else
                OpenFile.Text = "&Open BRITENIX-Output File with Notepad"
                Me.Program_to_Open_with_Icon.Image = My.Resources.Notepad
            End If
            If Not Open_in_Notepad_possible Then
                OpenFile.Checked = False
                OpenFile.Enabled = False
            Else
                OpenFile.Checked = True
                OpenFile.Enabled = True
            End If
        Else
            Create_Outputfile_Excel.Checked = True
            OpenFile.Text = "&Open BRITENIX-Output File with Excel"
            Me.Program_to_Open_with_Icon.Image = My.Resources.Excel
            If Not Open_in_Excel_possible Then
                OpenFile.Checked = False
                OpenFile.Enabled = False
            Else
                OpenFile.Checked = True
                OpenFile.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above. When Excel is chosen and can start, OpenFile is enabled but its
    ''' checked state is left as it was.
    ''' </summary>
    Private Sub Create_file_for_Excel_CheckedChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles Create_Outputfile_Excel.CheckedChanged

        If Create_Outputfile_Excel.Checked Then
            Create_Outputfile_Notepad.Checked = False
            OpenFile.Text = "&Open BRITENIX-Output File with Excel"
            Me.Program_to_Open_with_Icon.Image = My.Resources.Excel

            If Not Open_in_Excel_possible Then
                OpenFile.Checked = False
                OpenFile.Enabled = False
            Else
                OpenFile.Enabled = True
            End If
        Else
            Create_Outputfile_Notepad.Checked = True
            If Open_in_CSVFileView_possible Then
                OpenFile.Text = "&Open BRITENIX-Output File with CSVView"
                Me.Program_to_Open_with_Icon.Image = My.Resources.CSVview
            Else
                OpenFile.Text = "&Open BRITENIX-Output File with Notepad"
                Me.Program_to_Open_with_Icon.Image = My.Resources.Notepad
            End If
            If Not Open_in_Notepad_possible Then
                OpenFile.Checked = False
                OpenFile.Enabled = False
            Else
                OpenFile.Checked = True
                OpenFile.Enabled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns False only when the file exists, a nonzero expected length is known for it and the
    ''' actual length differs. A missing file, an unlisted KB, version or platform, or an expected
    ''' length of 0 all return True; callers test File.Exists first. The expected length depends on
    ''' the extension (.msu or any other), Pack.KB, Pack.VersionText and Pack.Plattform. Pack is
    ''' only read.
    ''' </summary>
    Private Function File_Size_of_existing_update_is_ok(ByVal tmppath As String, ByRef Pack As Package) As Boolean
        Dim Filesize As Long = 0
        File_Size_of_existing_update_is_ok = False

        If My.Computer.FileSystem.FileExists(tmppath) Then
            ' Check file size if the filesize is known save time by not deleting the file

            If tmppath.EndsWith(".msu") Then
                ' Lengths for .msu names. Each KB case may list versions, and a version that is
                ' not listed leaves 0.
                Select Case Pack.KB
                    Case 917607
                        If Pack.VersionText = "6.3.0.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    ' A 0 here means no length check for this platform and
                                    ' version.
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 742402
                                Case "x64"
                                    Filesize = 942031
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.0" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 740878
                                Case "x64"
                                    Filesize = 946111
                            End Select
                        End If
                    ' This KB is listed without a version test, so its lengths apply to every
                    ' version.
                    Case 2919355
                        Select Case Pack.Plattform
                            Case "arm"
                                Filesize = 279506351
                            Case "x86"
                                Filesize = 334517159
                            Case "x64"
                                Filesize = 724339463
                        End Select
                    Case 2919442
                        If Pack.VersionText = "6.3.1.3" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 4769616
                                Case "x64"
                                    Filesize = 10521184
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.5" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 4827193
                                Case "x64"
                                    Filesize = 10708582
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.7" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 4827890
                                Case "x64"
                                    Filesize = 10667904
                            End Select
                        End If

                        If Pack.VersionText = "6.3.1.8" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 9942892
                                Case "x86"
                                    Filesize = 4827551
                                Case "x64"
                                    Filesize = 10716210
                            End Select
                        End If
                    Case 2932046
                        If Pack.VersionText = "6.3.1.2" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 49956679
                                Case "x64"
                                    Filesize = 88684437
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.5" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 27806232
                                Case "x86"
                                    Filesize = 26455888
                                Case "x64"
                                    Filesize = 50327684
                            End Select
                        End If
                    Case 2966828
                        If Pack.VersionText = "6.3.1.4" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 11844246
                                Case "x64"
                                    Filesize = 12358497
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.5" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 11742374
                                Case "x64"
                                    Filesize = 12409276
                            End Select
                        End If
                    Case 2999226
                        If Pack.VersionText = "6.3.1.9" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 545530
                                Case "x86"
                                    Filesize = 603348
                                Case "x64"
                                    Filesize = 1005170
                            End Select
                        End If
                    Case 3103709
                        If Pack.VersionText = "6.3.2.2" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 217827
                                Case "x86"
                                    Filesize = 1327007
                                Case "x64"
                                    Filesize = 1716806
                            End Select
                        End If
                        If Pack.VersionText = "6.3.2.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 217803
                                Case "x86"
                                    Filesize = 1324892
                                Case "x64"
                                    Filesize = 1716860
                            End Select
                        End If

                    Case 3098785
                        Select Case Pack.Plattform
                            Case "arm"
                                Filesize = 2389667
                            Case "x86"
                                Filesize = 3356539
                            Case "x64"
                                Filesize = 3917804
                        End Select
                    Case 3048043
                        If Pack.VersionText = "6.3.1.0" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 801814
                                Case "x64"
                                    Filesize = 1435449
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 759927
                                Case "x86"
                                    Filesize = 801865
                                Case "x64"
                                    Filesize = 1434091
                            End Select
                        End If

                    Case 3020338
                        If Pack.VersionText = "6.3.1.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 456086
                                Case "x86"
                                    Filesize = 474026
                                Case "x64"
                                    Filesize = 786393
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.0" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 459382
                                Case "x86"
                                    Filesize = 475133
                                Case "x64"
                                    Filesize = 786794
                            End Select
                        End If

                End Select
            Else
                ' Lengths for any other extension, such as the .cab name; the layout matches the
                ' .msu table.
                Select Case Pack.KB
                    Case 917607
                        If Pack.VersionText = "6.3.0.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 519338
                                Case "x64"
                                    Filesize = 724799
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.0" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 517374
                                Case "x64"
                                    Filesize = 726323
                            End Select
                        End If
                    Case 2919355
                        Select Case Pack.Plattform
                            Case "arm"
                                Filesize = 280427516
                            Case "x86"
                                Filesize = 335865818
                            Case "x64"
                                Filesize = 726971159
                        End Select
                    Case 2919442
                        If Pack.VersionText = "6.3.1.3" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 4594744
                                Case "x64"
                                    Filesize = 10347077
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.5" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 4652370
                                Case "x64"
                                    Filesize = 10533899
                            End Select
                        End If

                        If Pack.VersionText = "6.3.1.7" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 4652654
                                Case "x64"
                                    Filesize = 10493783
                            End Select
                        End If

                        If Pack.VersionText = "6.3.1.8" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 9771495
                                Case "x86"
                                    Filesize = 4824955
                                Case "x64"
                                    Filesize = 10715279
                            End Select
                        End If
                    Case 2932046
                        If Pack.VersionText = "6.3.1.2" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 49983660
                                Case "x64"
                                    Filesize = 88845072
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.5" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 27956950
                                Case "x86"
                                    Filesize = 26632026
                                Case "x64"
                                    Filesize = 50705639
                            End Select
                        End If
                    Case 2966828
                        If Pack.VersionText = "6.3.1.4" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 11770331
                                Case "x64"
                                    Filesize = 12314631
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.5" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 11668203
                                Case "x64"
                                    Filesize = 12362460
                            End Select
                        End If
                    Case 2999226
                        If Pack.VersionText = "6.3.1.9" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 372691
                                Case "x86"
                                    Filesize = 425265
                                Case "x64"
                                    Filesize = 826607
                            End Select
                        End If
                    Case 3103709
                        If Pack.VersionText = "6.3.2.2" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 170930
                                Case "x86"
                                    Filesize = 1151289
                                Case "x64"
                                    Filesize = 1542259
                            End Select
                        End If
                        If Pack.VersionText = "6.3.2.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 43537
                                Case "x86"
                                    Filesize = 1150451
                                Case "x64"
                                    Filesize = 1541987
                            End Select
                        End If
                    Case 3098785
                        Select Case Pack.Plattform
                            Case "arm"
                                Filesize = 2079606
                            Case "x86"
                                Filesize = 3049521
                            Case "x64"
                                Filesize = 3612726
                        End Select
                    Case 3048043
                        If Pack.VersionText = "6.3.1.0" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 0
                                Case "x86"
                                    Filesize = 625799
                                Case "x64"
                                    Filesize = 1259851
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 584603
                                Case "x86"
                                    Filesize = 626761
                                Case "x64"
                                    Filesize = 1259367
                            End Select
                        End If
                    Case 3020338
                        If Pack.VersionText = "6.3.1.1" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 283839
                                Case "x86"
                                    Filesize = 300925
                                Case "x64"
                                    Filesize = 611163
                            End Select
                        End If
                        If Pack.VersionText = "6.3.1.0" Then
                            Select Case Pack.Plattform
                                Case "arm"
                                    Filesize = 283489
                                Case "x86"
                                    Filesize = 300055
                                Case "x64"
                                    Filesize = 611961
                            End Select
                        End If

                End Select
            End If
            ' Example: an .msu for KB 2919355 on x64 is expected at 724339463 bytes, so a partly
            ' written file of any other length returns False. It is then counted as missing and
            ' downloaded again.
            If Filesize <> 0 And My.Computer.FileSystem.GetFileInfo(tmppath).Length <> Filesize Then
                Exit Function
            End If
        End If
        Return True
    End Function

    Private Sub ShowOverview_Click(sender As Object, e As EventArgs) Handles ShowOverview.Click
        ' The button text holds the state. Showing brings getop1 and getop2 up and then shows this
        ' form again; hiding hides only the other two.
        If ShowOverview.Text = "Show Overview" Then
            ShowOverview.Text = "Hide Overview"
            getop1.Show()
            getop2.Show()
            Me.Show()
        Else
            ShowOverview.Text = "Show Overview"
            getop1.Hide()
            getop2.Hide()
        End If
    End Sub

    Private Sub Linklabel_click(sender As Object, e As EventArgs) Handles Update_Link.Click
        ' Opens the address in the system's default handler through Process.Start.
        System.Diagnostics.Process.Start("http://tool-site.example/download")
    End Sub

    Private Sub Historylabel_click(sender As Object, e As EventArgs) Handles UpdateListVersion.Click
        System.Diagnostics.Process.Start("https://support.microsoft.com/help/24717")
    End Sub

    ''' <summary>
    ''' The first click on a column sorts ascending, and a repeat click flips the order. Sorting is
    ''' set to the old state and then to the new one, so the property changes and the list re-sorts
    ''' with the new comparer. For a new column, the two values are Descending then Ascending.
    ''' Example: clicking column 2 twice gives ascending, then descending.
    ''' </summary>
    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Determine whether the column is the same as the last column clicked.
        Dim newSortOrder As SortOrder
        Dim sortOrderState As SortOrder = ListView1.Sorting

        If e.Column <> sortColumn Then
            ' Set the sort column to the new column.
            sortColumn = e.Column
            ' Set the sort order to ascending by default.
            newSortOrder = SortOrder.Ascending
            sortOrderState = SortOrder.Descending
        Else
            ' Determine what the last sort order was and change it.
            If sortOrderState = SortOrder.Ascending Then
                newSortOrder = SortOrder.Descending
            Else
                newSortOrder = SortOrder.Ascending
            End If
        End If
        ' Set the comparer and force the list to sort.
        Me.ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column, newSortOrder)
        Me.ListView1.Sorting = sortOrderState
        Me.ListView1.Sorting = newSortOrder

    End Sub

    Private Sub YES_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Setting DialogResult closes the form when it is shown modally, and the flags record the
        ' choice. On the first click the output choices are locked and the progress bar is shown;
        ' a later click with the bar already visible skips that.
        Me.DialogResult = DialogResult.OK
        JaClicked = True
        NeinClicked = False
        If ProgressBar1.Visible Then
            Exit Sub
        End If

        OpenFile.Enabled = False
        Me.Create_Outputfile_Excel.Enabled = False
        Me.Create_Outputfile_Notepad.Enabled = False
        ProgressBar1.Visible = True

    End Sub

    Private Sub No_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CANCEL_Button.Click


        ' Muss wegen der Ereignis-Reihenfolge "Dialog schließen - Validating" auf diese Weise erfolgen
        JaClicked = False
        ' The flags record the cancel choice before the form closes.
        NeinClicked = True
        Me.Close()

    End Sub

    Private Sub Scrolling(sender As Object, e As EventArgs) Handles MyBase.Scroll
        ' Repaints the whole form on each scroll.
        Me.Refresh()
    End Sub


    Private Sub Create_Remover_CheckedChanged(sender As Object, e As EventArgs) Handles Create_Remover.CheckedChanged
        ' The ppu option is shown and usable only together with the remover.
        ignore_ppu_Remover.Enabled = Create_Remover.Checked
        ignore_ppu_Remover.Visible = Create_Remover.Checked
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Donate_Info.Display_DonateInfo(False)
    End Sub
End Class
