''' <summary>
''' Builds one long multi-line text of update numbers that may still appear in Windows Update, each
''' with advice, and shows it in a modal DisplayInfo form. Which lines are included depends on
''' installation and platform flags declared outside this module, such as Foundation_is_Server and
''' RSAT_is_installed. Some lines are added unconditionally: Flash removal, RAS, the rollup block,
''' the language-pack note and the unsupported-updates footer. The text is assigned to the form's
''' Label1 in one step just before the form is shown.
''' </summary>
Module SatisfyWU_UpdateInfo

  ''' <summary>
  ''' topmost is copied onto the form before it is shown, so the caller decides whether the dialog
  ''' stays above other windows.
  ''' </summary>
  Public Sub Display_SatisfyWU_UpdateInfo(Optional topmost As Boolean = False)
    Dim txt As String = ""
    Dim DespInfo As New DisplayInfo
    ' Never changed here, so each "Or (Is_Orig_Im)" term adds nothing and every section depends
    ' only on its other flags. Set to True, every conditional block would be added, including the
    ' IIS and .NET 3.5 lines, which nothing else enables.
    Dim Is_Orig_Im As Boolean = False
    DespInfo.TopMost = topmost

    txt = vbNewLine & vbNewLine & vbNewLine & vbNewLine
    txt &= vbNewLine & "The following Updates may popup in Windows update: " & vbNewLine & vbNewLine
    ''' Telemetry ------------------------------------------------------------------------
    If (Not Telemetry_is_installed And Not Foundation_is_Server) Or (Is_Orig_Im) Then
      ' On a non-server foundation, 3150513 is listed whether or not telemetry is installed. If
      ' telemetry is missing it appears together with 2976978. If telemetry is installed it
      ' appears alone with advice.
      txt &= "2976978, 3150513    (Telemetry)" & vbNewLine
    End If
    If (Telemetry_is_installed And Not Foundation_is_Server) Or (Is_Orig_Im) Then
      txt &= "3150513             (Telemetry update)                    ====> run BRITENIX check use Satisfy WU" & vbNewLine
    End If
    ''' Camera Codec --------------------------------------------------------------------
    If (Not CameraCodec_is_installed And Not Foundation_is_Server) Or (Is_Orig_Im) Then
      txt &= "2899189             (Camera Codec Pack)" & vbNewLine
    End If
    ''' LockDown Manager ----------------------------------------------------------------
    If (Not LockDownManager_is_installed And Not (Foundation_is_PE Or Foundation_is_arm)) Or (Is_Orig_Im) Then
      ' Skipped when LockDown Manager is already installed and also on PE or ARM foundations.
      txt &= "2959936             (LockDown Manager)" & vbNewLine
    End If
    ''' Flash ----------------------------------------------------------------
    txt &= "4577586             (Adobe Flash Removal)" & vbNewLine
    '-----------------------------------------------------------------
    txt &= vbNewLine
    txt &= vbNewLine
    ''' Server ----------------------------------------------------------------
    If (Foundation_is_Server) Or (Is_Orig_Im) Then
      ' The second string continues the advice under the advice column, so the entry spans two
      ' lines.
      txt &= "3159706             (WSUS update)                         ====> due to post-installation steps," & vbNewLine & _
             "                                                                this updates will not be offered by BRITENIX" & vbNewLine
    End If
    ''' Hyper-V ----------------------------------------------------------------
    If (Foundation_is_x64 And Not Foundation_is_Server) Or (Is_Orig_Im) Then
      ' Needs a 64-bit foundation that is not a server.
      txt &= "3135456, 3133690    (Hyper-V update)                      ====> run BRITENIX check Hyper-V" & vbNewLine
    End If

    ''' RSAT -----------------------------------------------------------
    If RSAT_is_installed Or (Is_Orig_Im) Then
      ' Each continuation piece ends with a literal double quote, which acts as a ditto mark for
      ' the description above it. The later lists use the same pattern.
      txt &= "2919355, 2938066,   (You add RSAT after 2919355)          ====> uninstall RSAT(KB2693643) and re-add it using BRITENIX" & vbNewLine & _
             "2967917, 3000850,            """ & vbNewLine & _
             "3013769, 3100473,            """ & vbNewLine & _
             "3134812, 3146601,            """ & vbNewLine & _
             "3156418, 3161606             """ & vbNewLine
    End If
    ''' MediaServer ----------------------------------------------------
    If MediaPackServer_is_installed Or (Is_Orig_Im) Then
      txt &= "2919355, 3000850    (You add MediaServer after 2919355)   ====> uninstall MediaServer and re-add it using BRITENIX" & vbNewLine
    End If
    ''' Prob after Updates -----------------------------------------------
    If RSAT_is_installed Or (Is_Orig_Im) Then
      ' With RSAT installed, 3100473 appears twice: once in the block above and once here with
      ' different advice.
      txt &= "3100473             (You add RSAT after 3100473)          ====> re-add 3100473 using WU" & vbNewLine
    End If
    If EssConnector_is_installed Or (Is_Orig_Im) Then
      txt &= "2919355             (You add Ess.Connector after 2919355) ====> re-add the update using WU" & vbNewLine
    End If

    ' From here on, only the IIS/.NET block below is conditional.
    txt &= vbNewLine
    ''' RAS ----------------------------------------------------------------
    txt &= "3013769 <=380KB     (RAS update 3004545)                  ====> run BRITENIX check use Satisfy WU" & vbNewLine

    ' Reached only when Is_Orig_Im is True, so with the local left False these lines are never
    ' shown.
    If (Is_Orig_Im) Then
      ''' IIS ----------------------------------------------------------------
      txt &= "2982998             (IIS update)                          ====> run BRITENIX check use Satisfy WU and IIS" & vbNewLine
      ''' NET35 ----------------------------------------------------------------
      txt &= "2894852, 3127222,   (.Net35 updates)                      ====> run BRITENIX check use Satisfy WU" & vbNewLine & _
             "3023219, 3037576,         """ & vbNewLine & _
             "3074545, 3097992          """ & vbNewLine
    End If

    ' "True Or ..." always holds, so the rollup lines are always added.
    If True Or (Is_Orig_Im) Then
      ''' last rollups ----------------------------------------------------------------
      txt &= vbNewLine & _
             "3185319,            (last rollup is preview)              ====> ignore these" & vbNewLine & _
             "3038936, 3118401          """ & vbNewLine & _
             "3162835                   """ & vbNewLine
    End If

    txt &= vbNewLine
    txt &= ">= 30-70 updates    (you add a new LP)                    ====> 1. run BRITENIX and re-add LP related updates" & vbNewLine & _
           "                                                                2. add the rest (if any) using WU" & vbNewLine

    ''' Non-Na --------------------------------------------------------------------
    txt &= vbNewLine & vbNewLine & _
           "Definition(2267602), MRT(890830)," & _
           "                         ====> not supported by BRITENIX" & vbNewLine & _
           "Silverlight, Office, ..."

    txt &= vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine

    DespInfo.Label1.Text = txt
    ' ShowDialog blocks until the user closes the form. A form shown modally is not disposed on
    ' close, hence the explicit Dispose.
    DespInfo.ShowDialog()
    DespInfo.Dispose()
  End Sub

End Module
