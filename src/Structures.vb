''' <summary>
''' Plain value-type records for the update data: language settings, per-architecture download
''' links, installed packages with many category flags, download jobs, a four-part version, an OS
''' version block for interop, and lists of KB numbers. Assigning any of these copies every field.
''' Array fields are the exception, because only the array reference is copied. Package holds its
''' version in the Version structure declared here.
''' </summary>
Public Structure BRITENIX_TYPE
  Public Text As String
  Public Anz As Long
End Structure

''' <summary>
''' Per-language record; the KB_ fields are Long and stay 0 until assigned.
''' </summary>
Public Structure Language_type
  Public ShortL As String
  Public LongL As String
  Public is_x86 As Boolean
  Public is_x64 As Boolean
  Public LongName As String
  Public do_not_show As Boolean
  ''Overview_Update.htm (1/4/2018)
  Public KB_NET452 As Long
  Public KB_NET460 As Long
  Public KB_NET461 As Long
  Public KB_NET462 As Long
  Public KB_NET470 As Long
  Public KB_NET471 As Long
  Public KB_NET472 As Long
  Public KB_NET480 As Long
  Public KB_GM As Long
End Structure

''' <summary>
''' Holds separate link strings for x86, x64 and arm under one Nr.
''' </summary>
Public Structure Update_links
  Public Nr As Long
  Public x86 As String
  Public x64 As String
  Public arm As String
  Public cab As Boolean
  Public gz As Boolean
  Public ver As String
  Public VersionText As String
  Public revision As String
  Public allways_use_this_link As Boolean
  Public only_on_BRITENIX_server As Boolean
End Structure

''' <summary>
''' Because this is a Structure, a field cannot be assigned through a List(Of Package) indexer. Copy
''' the element out, change it and store it back; array elements allow direct field writes.
''' </summary>
Public Structure Package
  Public [Identity] As String
  Public State As String
  Public ReleaseType As String
  Public InstallTime As String
  Public Name As String
  Public KB As Long
  Public HexCode As Long
  Public Plattform As String ' x86, x64, ARM , Intel64 or holds only the language e.g. "en-us" or unknow
  Public [Language] As String
  Public VersionText As String
  ''' <summary>
  ''' Resolves to the Version structure in this file rather than System.Version, since a type in the
  ''' same namespace wins over an imported one; all four parts default to 0.
  ''' </summary>
  Public Version As Version
  Public filename As String
  Public StatusOfPack As String
  Public StatusInfoOfPack As String

  Public LDR_Pack As Boolean 'added from Script
  Public Is_Superseded As Boolean
  ''' <summary>
  ''' SupersedingUpdates and MissingSupersedingUpdates are free-form strings, not lists, so any
  ''' parsing depends on how callers build them.
  ''' </summary>
  Public SupersedingUpdates As String
  Public MissingSupersedingUpdates As String
  Public Is_added_from_Ref As Boolean
  Public Is_manual As Boolean  'must be manually installed
  Public Is_exe As Boolean  ' exe  format not an cab format
  Public Is_IE11_update As Boolean
  Public Is_IE12_update As Boolean
  Public Is_RSAT_update As Boolean
  Public Is_ADLDS_update As Boolean
  Public Is_VPC_update As Boolean
  Public Is_WIF_update As Boolean
  Public Is_WUC_update As Boolean
  Public Is_Other_Addition_update As Boolean
  Public Is_Other_Addition_name As String
  Public Is_Embedded_update As Boolean
  Public Is_RTM_Beta_or_SP1included_update As Boolean
  Public Is_GM_update As Boolean
  Public Is_Cluster_update As Boolean
  Public Is_Essentials_update As Boolean
  Public Is_DesktopExperience_update As Boolean
  Public Is_RemoteFx_update As Boolean
  Public Is_HyperV_update As Boolean
  Public Is_HybridCloud_update As Boolean
  Public Is_MediaPackServer_update As Boolean
  Public Is_BPA_update As Boolean
  Public Is_BPA_Name As String
  Public Is_Driver_update As Boolean
  Public Is_wmp_Network_sharing_update As Boolean
  Public Is_IIS_update As Boolean
  Public Is_NFS_update As Boolean
  Public Is_MSMQ_update As Boolean
  Public Is_SNMP_update As Boolean
  Public Is_SUA_update As Boolean
  Public Is_NET35_update As Boolean
  Public Is_NET451_update As Boolean
  Public Is_NET452_update As Boolean
  Public Is_NET460_update As Boolean
  Public Is_NET461_update As Boolean
  Public Is_NET462_update As Boolean
  Public Is_NET470_update As Boolean
  Public Is_NET471_update As Boolean
  Public Is_NET472_update As Boolean
  Public Is_NET480_update As Boolean
  Public Is_flash_update As Boolean
  Public Is_RollupFix_update As Boolean
  Public Is_SSU_update As Boolean
  Public Is_GroupP_update As Boolean
  Public Is_VMDriver_update As Boolean
  Public Is_DVD_Prohibition_update As Boolean
  Public Do_not_ignore_this As Boolean
  Public is_SatisfyWU_update As Boolean
  Public BRITENIX_TYP As String
  Public Down_load_path1 As String  'first try
  Public Down_load_path2 As String  'second try (if first fails)
  Public Down_load_path3 As String  'third try (if first and second fails)
  Public higher_version_exists As Boolean
  Public allways_add As Boolean
  Public ignore_this As Boolean
End Structure

Public Structure Super
  Public Nr As Long
  Public Newest As String
  Public Version As Integer
End Structure


''' <summary>
''' A copy passed to another thread is independent, so Result set on that copy is not seen by the
''' original unless it is written back.
''' </summary>
Public Structure URL_Filepath
  Public URL1 As String  'URL path first try
  Public URL2 As String  'URL path second try (if first fails)
  Public URL3 As String  'URL path third try (if first and second fails)
  Public FilePath As String 'save path
  Public FileName As String 'file name
  Public InfoText As String
  Public Result As Boolean
  Public wait_for_close_pressed As Boolean
  Public thread_number As Integer
  Public Name_to_show As String
End Structure


Public Structure Version
  ''' <summary>
  ''' Dim inside a Structure declares a Public field, so these parts are readable and writable from
  ''' outside like the Public fields elsewhere.
  ''' </summary>
  Dim Major As Integer
  Dim Minor As Integer
  Dim Build As Integer
  Dim Revision As Integer
End Structure


Public Structure KB_and_Name
  Dim kb As Long
  Dim name As String
End Structure

''' <summary>
''' Field order and sizes follow the Win32 OSVERSIONINFOEX layout, which native code reads by
''' position, so fields must not be reordered or resized. CSDVersion is marshalled as an inline
''' buffer of 128 characters.
''' </summary>
Public Structure OSVersionInfoEX
  Public OSVersionInfoSize As Integer
  Public MajorVersion As Integer
  Public MinorVersion As Integer
  Public BuildNumber As Integer
  Public PlatformId As Integer
  <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> _
  Public CSDVersion As String
  Public ServicePackMajor As Int16
  Public ServicePackMinor As Int16
  Public SuiteMask As Int16
  Public ProductType As Byte
  Public Reserved As Byte
End Structure

Public Structure Applies
  Public foundation As Integer
  Public Number_off_Appies As Integer
  ''' <summary>
  ''' Starts as Nothing. Copying an Applies shares this array, and Number_off_Appies is not kept in
  ''' step with its length by the structure itself.
  ''' </summary>
  Public KBNumbers() As Long
End Structure
