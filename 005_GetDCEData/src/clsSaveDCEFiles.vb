' Backs up DCE file folders and appends one comma-separated row per call to a catalog file,
' placing each data element of the row in a catalog column chosen by its description text.
' AddRowToDCECatalog drives the row path. It rebuilds the shared column map through
' SetPartNameForDCECatalog, copies the catalog into a BACKUPS subfolder, asks
' BuildNewDCECatalogFileLine for the line text, appends it, and rereads the file to report the new
' row number. The shared map is keyed by zero-based column and holds lists of description texts;
' it is the only state these steps share, and it must be rebuilt before a line is built.
' SaveDCEFileSet works on its own and copies a whole folder. Failures surface as modal message
' boxes plus a DCE_FILE_SAVE_OUTCOME value rather than as exceptions thrown to the caller.
Imports GetDCEData.DCEDataFileFields
Imports IPCAT_Connector

Public Class clsSaveDCEFiles

#Region "application specific global variables and constants"

    ''' <summary>
    ''' Selects which column map SetPartNameForDCECatalog builds. Only SMB1398 fills the map. Every
    ''' other member, UNKNOWN included, leaves the map empty, so a row built for those parts carries
    ''' nothing but the timestamp field.
    ''' </summary>
    Public Enum DCE_CATALOG_FILE_PART_NAME
        SMB1398
        SMB1399
        PMC1010H
        SMB1500
        SMB1510
        SMB2360
        SMB1502
        UNKNOWN
    End Enum

    ' DCE Catalog CSV file global variables
    Private Shared SMB1398DCECatalogItemToColumnMap As Dictionary(Of Integer, List(Of String))


    ''' <summary>
    ''' Each DescriptList field is a list of description texts. A data element whose
    ''' DescriptionsList holds any of them, compared without regard to letter case, is written to
    ''' the column this list is keyed to in the map. The map keeps references to these same public
    ''' list objects, so adding to or changing one of them at run time changes matching for every
    ''' later row.
    ''' </summary>
    Public Shared DescriptListMCN As List(Of String) = New List(Of String) _
        (New String() {"MCN"})
    ''' <summary>
    ''' The CSIR, SMB, BRANCH, VERSION and SILICON lists each hold one word and go to columns 2
    ''' through 6 in that order, following the constants below.
    ''' </summary>
    Public Shared DescriptListCSIR As List(Of String) = New List(Of String) _
       (New String() {"CSIR"})
    Public Shared DescriptListSMB As List(Of String) = New List(Of String) _
       (New String() {"SMB"})
    Public Shared DescriptListBRANCH As List(Of String) = New List(Of String) _
      (New String() {"BRANCH"})
    Public Shared DescriptListVERSION As List(Of String) = New List(Of String) _
      (New String() {"VERSION"})
    Public Shared DescriptListSILICON As List(Of String) = New List(Of String) _
      (New String() {"SILICON"})
    ''' <summary>
    ''' The only fixed-column list with two entries. An element described by either text, in any
    ''' letter case, lands in column 7; for example a description of "comm" matches "Comm".
    ''' </summary>
    Public Shared DescriptListCOMM As List(Of String) = New List(Of String) _
    (New String() {"00655[1:0]", "Comm"})

    ''' <summary>
    ''' Zero-based catalog column indexes for the seven leading items, starting at 1 because
    ''' AddRowToDCECatalog puts the timestamp in column 0. These keys must stay distinct from each
    ''' other and from the numbered columns, because Dictionary.Add throws on a repeated key and
    ''' SetPartNameForDCECatalog would then stop with a partly filled map.
    ''' </summary>
    Public Const MCN_COL_INDEX As Integer = 1
    Public Const CSIR_COL_INDEX As Integer = 2
    Public Const SMB_COL_INDEX As Integer = 3
    Public Const BRANCH_COL_INDEX As Integer = 4
    Public Const VERSION_COL_INDEX As Integer = 5
    Public Const SILICON_COL_INDEX As Integer = 6
    ''' <summary>
    ''' The numbered lists start one past this value, so changing it shifts every numbered column.
    ''' With 7, the first numbered list, DescriptList0, goes to column 8.
    ''' </summary>
    Public Const COMM_COL_INDEX As Integer = 7

    ''' <summary>
    ''' Numbered lists. For N from 0 to 255, DescriptListN is keyed to column COMM_COL_INDEX + 1 +
    ''' N; for example DescriptList72 goes to 8 + 72 = 80. DescriptList0 is the only numbered list
    ''' with a second, plain-word text, so an element can match it through either entry.
    ''' </summary>
    Public Shared DescriptList0 As List(Of String) = New List(Of String) _
      (New String() {"02650[2:0]", "Switching frequency"})
    Public Shared DescriptList1 As List(Of String) = New List(Of String) _
       (New String() {"02629[3:2]"})
    Public Shared DescriptList2 As List(Of String) = New List(Of String) _
       (New String() {"02629[1]"})
    Public Shared DescriptList3 As List(Of String) = New List(Of String) _
       (New String() {"02629[0]"})
    Public Shared DescriptList4 As List(Of String) = New List(Of String) _
       (New String() {"02630[1]"})
    Public Shared DescriptList5 As List(Of String) = New List(Of String) _
       (New String() {"02630[0]"})
    Public Shared DescriptList6 As List(Of String) = New List(Of String) _
      (New String() {"02631[1]"})
    Public Shared DescriptList7 As List(Of String) = New List(Of String) _
      (New String() {"02631[0]"})
    Public Shared DescriptList8 As List(Of String) = New List(Of String) _
      (New String() {"02632[2]"})
    Public Shared DescriptList9 As List(Of String) = New List(Of String) _
      (New String() {"02632[1]"})
    Public Shared DescriptList10 As List(Of String) = New List(Of String) _
      (New String() {"02632[0]"})
    Public Shared DescriptList11 As List(Of String) = New List(Of String) _
     (New String() {"02633[3]"})
    Public Shared DescriptList12 As List(Of String) = New List(Of String) _
     (New String() {"02633[2]"})
    Public Shared DescriptList13 As List(Of String) = New List(Of String) _
     (New String() {"02633[1]"})
    Public Shared DescriptList14 As List(Of String) = New List(Of String) _
     (New String() {"02633[0]"})
    Public Shared DescriptList15 As List(Of String) = New List(Of String) _
     (New String() {"02634[6]"})
    Public Shared DescriptList16 As List(Of String) = New List(Of String) _
     (New String() {"02634[5]"})
    Public Shared DescriptList17 As List(Of String) = New List(Of String) _
     (New String() {"02634[4]"})
    Public Shared DescriptList18 As List(Of String) = New List(Of String) _
     (New String() {"02634[3]"})
    Public Shared DescriptList19 As List(Of String) = New List(Of String) _
     (New String() {"02635[2:0]"})
    Public Shared DescriptList20 As List(Of String) = New List(Of String) _
     (New String() {"02636[1]"})
    Public Shared DescriptList21 As List(Of String) = New List(Of String) _
     (New String() {"02636[0]"})
    Public Shared DescriptList22 As List(Of String) = New List(Of String) _
     (New String() {"02637[7]"})
    Public Shared DescriptList23 As List(Of String) = New List(Of String) _
     (New String() {"02637[6]"})
    Public Shared DescriptList24 As List(Of String) = New List(Of String) _
     (New String() {"02637[5]"})
    Public Shared DescriptList25 As List(Of String) = New List(Of String) _
    (New String() {"02637[4]"})
    Public Shared DescriptList26 As List(Of String) = New List(Of String) _
     (New String() {"02637[3:2]"})
    Public Shared DescriptList27 As List(Of String) = New List(Of String) _
     (New String() {"02637[1:0]"})
    Public Shared DescriptList28 As List(Of String) = New List(Of String) _
     (New String() {"02638[2]"})
    Public Shared DescriptList29 As List(Of String) = New List(Of String) _
     (New String() {"02638[1]"})
    Public Shared DescriptList30 As List(Of String) = New List(Of String) _
     (New String() {"02638[0]"})
    Public Shared DescriptList31 As List(Of String) = New List(Of String) _
     (New String() {"02639[1]"})
    Public Shared DescriptList32 As List(Of String) = New List(Of String) _
     (New String() {"02639[0]"})
    Public Shared DescriptList33 As List(Of String) = New List(Of String) _
     (New String() {"02649[7]"})
    Public Shared DescriptList34 As List(Of String) = New List(Of String) _
     (New String() {"02649[6]"})
    Public Shared DescriptList35 As List(Of String) = New List(Of String) _
     (New String() {"02649[5]"})
    Public Shared DescriptList36 As List(Of String) = New List(Of String) _
     (New String() {"02649[4]"})
    Public Shared DescriptList37 As List(Of String) = New List(Of String) _
     (New String() {"02649[3]"})
    Public Shared DescriptList38 As List(Of String) = New List(Of String) _
     (New String() {"02649[2]"})
    Public Shared DescriptList39 As List(Of String) = New List(Of String) _
     (New String() {"02649[1]"})
    Public Shared DescriptList40 As List(Of String) = New List(Of String) _
     (New String() {"02649[0]"})
    Public Shared DescriptList41 As List(Of String) = New List(Of String) _
     (New String() {"02650[7:6]"})
    Public Shared DescriptList42 As List(Of String) = New List(Of String) _
     (New String() {"02650[5:3]"})
    Public Shared DescriptList43 As List(Of String) = New List(Of String) _
     (New String() {"02652[0]"})
    Public Shared DescriptList44 As List(Of String) = New List(Of String) _
     (New String() {"02653[5:4]"})
    Public Shared DescriptList45 As List(Of String) = New List(Of String) _
     (New String() {"02653[3:2]"})
    Public Shared DescriptList46 As List(Of String) = New List(Of String) _
     (New String() {"02653[1:0]"})
    Public Shared DescriptList47 As List(Of String) = New List(Of String) _
     (New String() {"02654[7]"})
    Public Shared DescriptList48 As List(Of String) = New List(Of String) _
     (New String() {"02654[4]"})
    Public Shared DescriptList49 As List(Of String) = New List(Of String) _
     (New String() {"02654[3:0]"})
    Public Shared DescriptList50 As List(Of String) = New List(Of String) _
     (New String() {"02655[2]"})
    Public Shared DescriptList51 As List(Of String) = New List(Of String) _
     (New String() {"02655[1]"})
    Public Shared DescriptList52 As List(Of String) = New List(Of String) _
     (New String() {"02655[0]"})
    Public Shared DescriptList53 As List(Of String) = New List(Of String) _
     (New String() {"02656[1:0]"})
    Public Shared DescriptList54 As List(Of String) = New List(Of String) _
     (New String() {"02657[0]"})
    Public Shared DescriptList55 As List(Of String) = New List(Of String) _
     (New String() {"02658[4]"})
    Public Shared DescriptList56 As List(Of String) = New List(Of String) _
     (New String() {"02658[3]"})
    Public Shared DescriptList57 As List(Of String) = New List(Of String) _
     (New String() {"02658[2:1]"})
    Public Shared DescriptList58 As List(Of String) = New List(Of String) _
     (New String() {"02659[0]"})
    Public Shared DescriptList59 As List(Of String) = New List(Of String) _
     (New String() {"0265A[5]"})
    Public Shared DescriptList60 As List(Of String) = New List(Of String) _
     (New String() {"0265A[4]"})
    Public Shared DescriptList61 As List(Of String) = New List(Of String) _
     (New String() {"0265B[3:2]"})
    Public Shared DescriptList62 As List(Of String) = New List(Of String) _
     (New String() {"0265B[1:0]"})
    Public Shared DescriptList63 As List(Of String) = New List(Of String) _
     (New String() {"0265C[3]"})
    Public Shared DescriptList64 As List(Of String) = New List(Of String) _
     (New String() {"0265C[2]"})
    Public Shared DescriptList65 As List(Of String) = New List(Of String) _
     (New String() {"0265C[1]"})
    Public Shared DescriptList66 As List(Of String) = New List(Of String) _
     (New String() {"0265C[0]"})
    Public Shared DescriptList67 As List(Of String) = New List(Of String) _
     (New String() {"0265D[2:1]"})
    Public Shared DescriptList68 As List(Of String) = New List(Of String) _
     (New String() {"0265D[0]"})
    Public Shared DescriptList69 As List(Of String) = New List(Of String) _
     (New String() {"0265E[3]"})
    Public Shared DescriptList70 As List(Of String) = New List(Of String) _
     (New String() {"0265E[2:1]"})
    Public Shared DescriptList71 As List(Of String) = New List(Of String) _
     (New String() {"0265E[0]"})
    Public Shared DescriptList72 As List(Of String) = New List(Of String) _
     (New String() {"0265F[5:0]"})
    Public Shared DescriptList73 As List(Of String) = New List(Of String) _
     (New String() {"02660[5:0]"})
    Public Shared DescriptList74 As List(Of String) = New List(Of String) _
     (New String() {"02661[5:0]"})
    Public Shared DescriptList75 As List(Of String) = New List(Of String) _
     (New String() {"02662[5:0]"})
    Public Shared DescriptList76 As List(Of String) = New List(Of String) _
     (New String() {"02663[7:0]"})
    Public Shared DescriptList77 As List(Of String) = New List(Of String) _
     (New String() {"02664[7:0]"})
    Public Shared DescriptList78 As List(Of String) = New List(Of String) _
     (New String() {"02665[7:0]"})
    Public Shared DescriptList79 As List(Of String) = New List(Of String) _
     (New String() {"02666[5:0]"})
    Public Shared DescriptList80 As List(Of String) = New List(Of String) _
     (New String() {"02667[5:0]"})
    Public Shared DescriptList81 As List(Of String) = New List(Of String) _
     (New String() {"02668[5:0]"})
    Public Shared DescriptList82 As List(Of String) = New List(Of String) _
     (New String() {"02669[6:0]"})
    Public Shared DescriptList83 As List(Of String) = New List(Of String) _
     (New String() {"0266A[6:0]"})
    Public Shared DescriptList84 As List(Of String) = New List(Of String) _
     (New String() {"0266B[6:0]"})
    Public Shared DescriptList85 As List(Of String) = New List(Of String) _
     (New String() {"0266C[6]"})
    Public Shared DescriptList86 As List(Of String) = New List(Of String) _
     (New String() {"0266C[5]"})
    Public Shared DescriptList87 As List(Of String) = New List(Of String) _
     (New String() {"0266C[4]"})
    Public Shared DescriptList88 As List(Of String) = New List(Of String) _
     (New String() {"0266C[3:2]"})
    Public Shared DescriptList89 As List(Of String) = New List(Of String) _
     (New String() {"0266C[1]"})
    Public Shared DescriptList90 As List(Of String) = New List(Of String) _
     (New String() {"0266C[0]"})
    Public Shared DescriptList91 As List(Of String) = New List(Of String) _
     (New String() {"0266D[6]"})
    Public Shared DescriptList92 As List(Of String) = New List(Of String) _
     (New String() {"0266D[5]"})
    Public Shared DescriptList93 As List(Of String) = New List(Of String) _
     (New String() {"0266D[4]"})
    Public Shared DescriptList94 As List(Of String) = New List(Of String) _
     (New String() {"0266D[3:2]"})
    Public Shared DescriptList95 As List(Of String) = New List(Of String) _
     (New String() {"0266D[1]"})
    Public Shared DescriptList96 As List(Of String) = New List(Of String) _
     (New String() {"0266D[0]"})
    Public Shared DescriptList97 As List(Of String) = New List(Of String) _
     (New String() {"0266E[6]"})
    Public Shared DescriptList98 As List(Of String) = New List(Of String) _
     (New String() {"0266E[5]"})
    Public Shared DescriptList99 As List(Of String) = New List(Of String) _
     (New String() {"0266E[4]"})
    Public Shared DescriptList100 As List(Of String) = New List(Of String) _
     (New String() {"0266E[3:2]"})
    Public Shared DescriptList101 As List(Of String) = New List(Of String) _
     (New String() {"0266E[1]"})
    Public Shared DescriptList102 As List(Of String) = New List(Of String) _
     (New String() {"0266E[0]"})
    Public Shared DescriptList103 As List(Of String) = New List(Of String) _
     (New String() {"0266F[6]"})
    Public Shared DescriptList104 As List(Of String) = New List(Of String) _
     (New String() {"0266F[5]"})
    Public Shared DescriptList105 As List(Of String) = New List(Of String) _
     (New String() {"0266F[4]"})
    Public Shared DescriptList106 As List(Of String) = New List(Of String) _
     (New String() {"0266F[3:2]"})
    Public Shared DescriptList107 As List(Of String) = New List(Of String) _
     (New String() {"0266F[1]"})
    Public Shared DescriptList108 As List(Of String) = New List(Of String) _
     (New String() {"0266F[0]"})
    Public Shared DescriptList109 As List(Of String) = New List(Of String) _
     (New String() {"02670[2:0]"})
    Public Shared DescriptList110 As List(Of String) = New List(Of String) _
     (New String() {"02671[4]"})
    Public Shared DescriptList111 As List(Of String) = New List(Of String) _
     (New String() {"02671[3]"})
    Public Shared DescriptList112 As List(Of String) = New List(Of String) _
     (New String() {"02671[2]"})
    Public Shared DescriptList113 As List(Of String) = New List(Of String) _
     (New String() {"02671[1]"})
    Public Shared DescriptList114 As List(Of String) = New List(Of String) _
     (New String() {"02671[0]"})
    Public Shared DescriptList115 As List(Of String) = New List(Of String) _
     (New String() {"02672[1]"})
    Public Shared DescriptList116 As List(Of String) = New List(Of String) _
     (New String() {"02672[0]"})
    Public Shared DescriptList117 As List(Of String) = New List(Of String) _
     (New String() {"02673[5]"})
    Public Shared DescriptList118 As List(Of String) = New List(Of String) _
     (New String() {"02673[4]"})
    Public Shared DescriptList119 As List(Of String) = New List(Of String) _
     (New String() {"02673[3]"})
    Public Shared DescriptList120 As List(Of String) = New List(Of String) _
     (New String() {"02673[2]"})
    Public Shared DescriptList121 As List(Of String) = New List(Of String) _
     (New String() {"02673[1]"})
    Public Shared DescriptList122 As List(Of String) = New List(Of String) _
     (New String() {"02673[0]"})
    Public Shared DescriptList123 As List(Of String) = New List(Of String) _
     (New String() {"02674[7]"})
    Public Shared DescriptList124 As List(Of String) = New List(Of String) _
     (New String() {"02674[6]"})
    Public Shared DescriptList125 As List(Of String) = New List(Of String) _
     (New String() {"02674[5]"})
    Public Shared DescriptList126 As List(Of String) = New List(Of String) _
     (New String() {"02674[4]"})
    Public Shared DescriptList127 As List(Of String) = New List(Of String) _
     (New String() {"02674[3]"})
    Public Shared DescriptList128 As List(Of String) = New List(Of String) _
     (New String() {"02674[2]"})
    Public Shared DescriptList129 As List(Of String) = New List(Of String) _
     (New String() {"02674[0]"})
    Public Shared DescriptList130 As List(Of String) = New List(Of String) _
     (New String() {"02675[1]"})
    Public Shared DescriptList131 As List(Of String) = New List(Of String) _
     (New String() {"02675[0]"})
    Public Shared DescriptList132 As List(Of String) = New List(Of String) _
     (New String() {"02676[1:0]"})
    Public Shared DescriptList133 As List(Of String) = New List(Of String) _
     (New String() {"02677[3]"})
    Public Shared DescriptList134 As List(Of String) = New List(Of String) _
     (New String() {"02677[2]"})
    Public Shared DescriptList135 As List(Of String) = New List(Of String) _
     (New String() {"02677[1]"})
    Public Shared DescriptList136 As List(Of String) = New List(Of String) _
     (New String() {"02677[0]"})
    Public Shared DescriptList137 As List(Of String) = New List(Of String) _
     (New String() {"02678[5]"})
    Public Shared DescriptList138 As List(Of String) = New List(Of String) _
     (New String() {"02678[4]"})
    Public Shared DescriptList139 As List(Of String) = New List(Of String) _
     (New String() {"02678[3]"})
    Public Shared DescriptList140 As List(Of String) = New List(Of String) _
     (New String() {"02678[2]"})
    Public Shared DescriptList141 As List(Of String) = New List(Of String) _
     (New String() {"02678[1]"})
    Public Shared DescriptList142 As List(Of String) = New List(Of String) _
     (New String() {"02678[0]"})
    Public Shared DescriptList143 As List(Of String) = New List(Of String) _
     (New String() {"02679[3:2]"})
    Public Shared DescriptList144 As List(Of String) = New List(Of String) _
     (New String() {"02679[1]"})
    Public Shared DescriptList145 As List(Of String) = New List(Of String) _
     (New String() {"02679[0]"})
    Public Shared DescriptList146 As List(Of String) = New List(Of String) _
     (New String() {"0267A[7]"})
    Public Shared DescriptList147 As List(Of String) = New List(Of String) _
     (New String() {"0267A[6]"})
    Public Shared DescriptList148 As List(Of String) = New List(Of String) _
     (New String() {"0267A[5]"})
    Public Shared DescriptList149 As List(Of String) = New List(Of String) _
     (New String() {"0267A[4]"})
    Public Shared DescriptList150 As List(Of String) = New List(Of String) _
     (New String() {"0267A[3]"})
    Public Shared DescriptList151 As List(Of String) = New List(Of String) _
     (New String() {"0267A[2]"})
    Public Shared DescriptList152 As List(Of String) = New List(Of String) _
     (New String() {"0267A[1]"})
    Public Shared DescriptList153 As List(Of String) = New List(Of String) _
     (New String() {"0267A[0]"})
    Public Shared DescriptList154 As List(Of String) = New List(Of String) _
     (New String() {"02680[7]"})
    Public Shared DescriptList155 As List(Of String) = New List(Of String) _
     (New String() {"02680[6]"})
    Public Shared DescriptList156 As List(Of String) = New List(Of String) _
     (New String() {"02680[5]"})
    Public Shared DescriptList157 As List(Of String) = New List(Of String) _
     (New String() {"02680[4]"})
    Public Shared DescriptList158 As List(Of String) = New List(Of String) _
     (New String() {"02680[3:0]"})
    Public Shared DescriptList159 As List(Of String) = New List(Of String) _
     (New String() {"02682[7]"})
    Public Shared DescriptList160 As List(Of String) = New List(Of String) _
     (New String() {"02682[6]"})
    Public Shared DescriptList161 As List(Of String) = New List(Of String) _
     (New String() {"02682[5]"})
    Public Shared DescriptList162 As List(Of String) = New List(Of String) _
     (New String() {"02682[2:1]"})
    Public Shared DescriptList163 As List(Of String) = New List(Of String) _
     (New String() {"02682[0]"})
    Public Shared DescriptList164 As List(Of String) = New List(Of String) _
     (New String() {"02683[7:5]"})
    Public Shared DescriptList165 As List(Of String) = New List(Of String) _
     (New String() {"02683[4]"})
    Public Shared DescriptList166 As List(Of String) = New List(Of String) _
     (New String() {"02683[3:2]"})
    Public Shared DescriptList167 As List(Of String) = New List(Of String) _
     (New String() {"02683[1:0]"})
    Public Shared DescriptList168 As List(Of String) = New List(Of String) _
     (New String() {"0269B[7:2]"})
    Public Shared DescriptList169 As List(Of String) = New List(Of String) _
     (New String() {"026C0[7:5]"})
    Public Shared DescriptList170 As List(Of String) = New List(Of String) _
     (New String() {"026C0[4:2]"})
    Public Shared DescriptList171 As List(Of String) = New List(Of String) _
     (New String() {"026C0[1]"})
    Public Shared DescriptList172 As List(Of String) = New List(Of String) _
     (New String() {"026C0[0]"})
    Public Shared DescriptList173 As List(Of String) = New List(Of String) _
     (New String() {"026C1[7:5]"})
    Public Shared DescriptList174 As List(Of String) = New List(Of String) _
     (New String() {"026C1[4:2]"})
    Public Shared DescriptList175 As List(Of String) = New List(Of String) _
     (New String() {"026C1[0]"})
    Public Shared DescriptList176 As List(Of String) = New List(Of String) _
     (New String() {"026C3[2:0]"})
    Public Shared DescriptList177 As List(Of String) = New List(Of String) _
     (New String() {"026C4[1:0]"})
    Public Shared DescriptList178 As List(Of String) = New List(Of String) _
     (New String() {"026C6[7]"})
    Public Shared DescriptList179 As List(Of String) = New List(Of String) _
     (New String() {"026C7[6:4]"})
    Public Shared DescriptList180 As List(Of String) = New List(Of String) _
     (New String() {"026C7[3:2]"})
    Public Shared DescriptList181 As List(Of String) = New List(Of String) _
     (New String() {"026C7[0]"})
    Public Shared DescriptList182 As List(Of String) = New List(Of String) _
     (New String() {"026C8[7]"})
    Public Shared DescriptList183 As List(Of String) = New List(Of String) _
     (New String() {"026C8[6]"})
    Public Shared DescriptList184 As List(Of String) = New List(Of String) _
     (New String() {"026C8[5]"})
    Public Shared DescriptList185 As List(Of String) = New List(Of String) _
     (New String() {"026C9[1]"})
    Public Shared DescriptList186 As List(Of String) = New List(Of String) _
     (New String() {"026C9[0]"})
    Public Shared DescriptList187 As List(Of String) = New List(Of String) _
     (New String() {"026CA[2]"})
    Public Shared DescriptList188 As List(Of String) = New List(Of String) _
     (New String() {"026CC[5:4]"})
    Public Shared DescriptList189 As List(Of String) = New List(Of String) _
     (New String() {"026CC[3:2]"})
    Public Shared DescriptList190 As List(Of String) = New List(Of String) _
     (New String() {"026CC[1:0]"})
    Public Shared DescriptList191 As List(Of String) = New List(Of String) _
     (New String() {"026CD[3]"})
    Public Shared DescriptList192 As List(Of String) = New List(Of String) _
     (New String() {"026CD[2]"})
    Public Shared DescriptList193 As List(Of String) = New List(Of String) _
     (New String() {"026CD[0]"})
    Public Shared DescriptList194 As List(Of String) = New List(Of String) _
     (New String() {"026CE[7]"})
    Public Shared DescriptList195 As List(Of String) = New List(Of String) _
     (New String() {"026CE[6]"})
    Public Shared DescriptList196 As List(Of String) = New List(Of String) _
     (New String() {"026CE[5:4]"})
    Public Shared DescriptList197 As List(Of String) = New List(Of String) _
     (New String() {"026CE[3]"})
    Public Shared DescriptList198 As List(Of String) = New List(Of String) _
     (New String() {"026CE[2]"})
    Public Shared DescriptList199 As List(Of String) = New List(Of String) _
     (New String() {"026CE[1:0]"})
    Public Shared DescriptList200 As List(Of String) = New List(Of String) _
     (New String() {"026CF[6]"})
    Public Shared DescriptList201 As List(Of String) = New List(Of String) _
     (New String() {"026CF[5:4]"})
    Public Shared DescriptList202 As List(Of String) = New List(Of String) _
     (New String() {"026CF[3]"})
    Public Shared DescriptList203 As List(Of String) = New List(Of String) _
     (New String() {"026CF[2]"})
    Public Shared DescriptList204 As List(Of String) = New List(Of String) _
     (New String() {"026CF[1:0]"})
    Public Shared DescriptList205 As List(Of String) = New List(Of String) _
     (New String() {"026DA[2]"})
    Public Shared DescriptList206 As List(Of String) = New List(Of String) _
     (New String() {"026DA[0]"})
    Public Shared DescriptList207 As List(Of String) = New List(Of String) _
     (New String() {"027C0[4]"})
    Public Shared DescriptList208 As List(Of String) = New List(Of String) _
     (New String() {"027C0[3:1]"})
    Public Shared DescriptList209 As List(Of String) = New List(Of String) _
     (New String() {"027C0[0]"})
    Public Shared DescriptList210 As List(Of String) = New List(Of String) _
     (New String() {"027C1[3]"})
    Public Shared DescriptList211 As List(Of String) = New List(Of String) _
     (New String() {"027C1[2]"})
    Public Shared DescriptList212 As List(Of String) = New List(Of String) _
     (New String() {"027C1[1]"})
    Public Shared DescriptList213 As List(Of String) = New List(Of String) _
     (New String() {"027C1[0]"})
    Public Shared DescriptList214 As List(Of String) = New List(Of String) _
     (New String() {"027C3[7:4]"})
    Public Shared DescriptList215 As List(Of String) = New List(Of String) _
     (New String() {"027C3[3:0]"})
    Public Shared DescriptList216 As List(Of String) = New List(Of String) _
     (New String() {"027DA[2]"})
    Public Shared DescriptList217 As List(Of String) = New List(Of String) _
     (New String() {"027DA[0]"})
    Public Shared DescriptList218 As List(Of String) = New List(Of String) _
     (New String() {"027E1[7]"})
    Public Shared DescriptList219 As List(Of String) = New List(Of String) _
     (New String() {"027E1[6]"})
    Public Shared DescriptList220 As List(Of String) = New List(Of String) _
     (New String() {"027E1[5]"})
    Public Shared DescriptList221 As List(Of String) = New List(Of String) _
     (New String() {"027E1[4]"})
    Public Shared DescriptList222 As List(Of String) = New List(Of String) _
     (New String() {"027E1[3]"})
    Public Shared DescriptList223 As List(Of String) = New List(Of String) _
     (New String() {"027E1[2]"})
    Public Shared DescriptList224 As List(Of String) = New List(Of String) _
     (New String() {"027E1[1]"})
    Public Shared DescriptList225 As List(Of String) = New List(Of String) _
     (New String() {"027E1[0]"})
    Public Shared DescriptList226 As List(Of String) = New List(Of String) _
     (New String() {"027E7[7:0]"})
    Public Shared DescriptList227 As List(Of String) = New List(Of String) _
     (New String() {"027E8[7:0]"})
    Public Shared DescriptList228 As List(Of String) = New List(Of String) _
     (New String() {"027E9[7:0]"})
    Public Shared DescriptList229 As List(Of String) = New List(Of String) _
     (New String() {"027EA[7:0]"})
    Public Shared DescriptList230 As List(Of String) = New List(Of String) _
     (New String() {"027EB[7:0]"})
    Public Shared DescriptList231 As List(Of String) = New List(Of String) _
     (New String() {"027EC[7:0]"})
    Public Shared DescriptList232 As List(Of String) = New List(Of String) _
     (New String() {"027ED[7:0]"})
    Public Shared DescriptList233 As List(Of String) = New List(Of String) _
     (New String() {"027EE[7:0]"})
    Public Shared DescriptList234 As List(Of String) = New List(Of String) _
     (New String() {"027EF[0]"})
    Public Shared DescriptList235 As List(Of String) = New List(Of String) _
     (New String() {"028E0[7]"})
    Public Shared DescriptList236 As List(Of String) = New List(Of String) _
     (New String() {"028E1[6]"})
    Public Shared DescriptList237 As List(Of String) = New List(Of String) _
     (New String() {"028E1[5]"})
    Public Shared DescriptList238 As List(Of String) = New List(Of String) _
     (New String() {"028E1[4]"})
    Public Shared DescriptList239 As List(Of String) = New List(Of String) _
     (New String() {"028E1[3]"})
    Public Shared DescriptList240 As List(Of String) = New List(Of String) _
     (New String() {"028E1[2]"})
    Public Shared DescriptList241 As List(Of String) = New List(Of String) _
     (New String() {"028E1[1]"})
    Public Shared DescriptList242 As List(Of String) = New List(Of String) _
     (New String() {"028E1[0]"})
    Public Shared DescriptList243 As List(Of String) = New List(Of String) _
     (New String() {"028E2[7:0]"})
    Public Shared DescriptList244 As List(Of String) = New List(Of String) _
     (New String() {"028E3[7:0]"})
    Public Shared DescriptList245 As List(Of String) = New List(Of String) _
     (New String() {"028E4[7:0]"})
    Public Shared DescriptList246 As List(Of String) = New List(Of String) _
     (New String() {"028E5[7:0]"})
    Public Shared DescriptList247 As List(Of String) = New List(Of String) _
     (New String() {"028E6[7:0]"})
    Public Shared DescriptList248 As List(Of String) = New List(Of String) _
     (New String() {"028E7[7:0]"})
    Public Shared DescriptList249 As List(Of String) = New List(Of String) _
     (New String() {"028E8[7:0]"})
    Public Shared DescriptList250 As List(Of String) = New List(Of String) _
     (New String() {"028E9[7:0]"})
    Public Shared DescriptList251 As List(Of String) = New List(Of String) _
     (New String() {"028EA[7:0]"})
    Public Shared DescriptList252 As List(Of String) = New List(Of String) _
     (New String() {"028EB[7:0]"})
    Public Shared DescriptList253 As List(Of String) = New List(Of String) _
     (New String() {"028EC[7:0]"})
    Public Shared DescriptList254 As List(Of String) = New List(Of String) _
     (New String() {"028ED[7:0]"})
    ''' <summary>
    ''' The last list whose suffix equals its offset in the map; it is keyed to column 8 + 255 =
    ''' 263.
    ''' </summary>
    Public Shared DescriptList255 As List(Of String) = New List(Of String) _
     (New String() {"00654[6:4]"})
    Public Shared change_DescriptList256 As List(Of String) = New List(Of String) _
     (New String() {"00655[1:0]"})
    Public Shared DescriptList257 As List(Of String) = New List(Of String) _
     (New String() {"00657[0]"})
    Public Shared DescriptList258 As List(Of String) = New List(Of String) _
     (New String() {"006F1[7:4]"})
    Public Shared DescriptList259 As List(Of String) = New List(Of String) _
     (New String() {"006F1[3:0]"})
    Public Shared DescriptList260 As List(Of String) = New List(Of String) _
     (New String() {"006F2[7:4]"})
    Public Shared DescriptList261 As List(Of String) = New List(Of String) _
     (New String() {"006F2[3:0]"})

    ''' <summary>
    ''' Replaces the shared column map with a fresh dictionary on every call, then fills it only for
    ''' SMB1398. For that part, keys 1 to 7 take the seven fixed lists and keys 8 to 268 take the
    ''' numbered lists, 268 entries in all. Because the map is Shared, each call from any caller
    ''' discards the previous map. BuildNewDCECatalogFileLine reads whatever map is current, so this
    ''' method must run before each line is built, which AddRowToDCECatalog does.
    ''' </summary>
    Private Shared Sub SetPartNameForDCECatalog(ByVal ePartName As DCE_CATALOG_FILE_PART_NAME)
        ' Creating a new dictionary here means no entries from an earlier call remain, whatever
        ' part is passed this time.
        SMB1398DCECatalogItemToColumnMap = New Dictionary(Of Integer, List(Of String))
        ' With COMM_COL_INDEX at 7 this is 8, the column of DescriptList0, and every numbered key
        ' below is an offset from it.
        Dim iFirstRegisterColIndex As Integer = COMM_COL_INDEX + 1
        ' Only this branch adds entries. The Else does nothing, so the new map stays empty for any
        ' other part.
        If ePartName = DCE_CATALOG_FILE_PART_NAME.SMB1398 Then
            ' Dictionary.Add throws ArgumentException on a key already present. Any new column
            ' must use an unused key, or this method stops partway and the exception reaches the
            ' handler in AddRowToDCECatalog.
            SMB1398DCECatalogItemToColumnMap.Add(MCN_COL_INDEX, DescriptListMCN)
            SMB1398DCECatalogItemToColumnMap.Add(CSIR_COL_INDEX, DescriptListCSIR)
            SMB1398DCECatalogItemToColumnMap.Add(SMB_COL_INDEX, DescriptListSMB)
            SMB1398DCECatalogItemToColumnMap.Add(BRANCH_COL_INDEX, DescriptListBRANCH)
            SMB1398DCECatalogItemToColumnMap.Add(VERSION_COL_INDEX, DescriptListVERSION)
            SMB1398DCECatalogItemToColumnMap.Add(SILICON_COL_INDEX, DescriptListSILICON)
            SMB1398DCECatalogItemToColumnMap.Add(COMM_COL_INDEX, DescriptListCOMM)
            ' Numbered entries begin here. Offset N from column 8 takes DescriptListN, so the
            ' column is 8 + N; for example DescriptList19 lands in column 27.
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex, DescriptList0)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 1, DescriptList1)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 2, DescriptList2)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 3, DescriptList3)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 4, DescriptList4)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 5, DescriptList5)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 6, DescriptList6)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 7, DescriptList7)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 8, DescriptList8)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 9, DescriptList9)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 10, DescriptList10)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 11, DescriptList11)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 12, DescriptList12)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 13, DescriptList13)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 14, DescriptList14)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 15, DescriptList15)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 16, DescriptList16)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 17, DescriptList17)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 18, DescriptList18)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 19, DescriptList19)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 20, DescriptList20)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 21, DescriptList21)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 22, DescriptList22)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 23, DescriptList23)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 24, DescriptList24)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 25, DescriptList25)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 26, DescriptList26)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 27, DescriptList27)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 28, DescriptList28)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 29, DescriptList29)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 30, DescriptList30)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 31, DescriptList31)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 32, DescriptList32)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 33, DescriptList33)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 34, DescriptList34)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 35, DescriptList35)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 36, DescriptList36)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 37, DescriptList37)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 38, DescriptList38)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 39, DescriptList39)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 40, DescriptList40)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 41, DescriptList41)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 42, DescriptList42)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 43, DescriptList43)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 44, DescriptList44)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 45, DescriptList45)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 46, DescriptList46)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 47, DescriptList47)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 48, DescriptList48)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 49, DescriptList49)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 50, DescriptList50)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 51, DescriptList51)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 52, DescriptList52)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 53, DescriptList53)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 54, DescriptList54)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 55, DescriptList55)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 56, DescriptList56)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 57, DescriptList57)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 58, DescriptList58)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 59, DescriptList59)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 60, DescriptList60)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 61, DescriptList61)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 62, DescriptList62)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 63, DescriptList63)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 64, DescriptList64)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 65, DescriptList65)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 66, DescriptList66)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 67, DescriptList67)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 68, DescriptList68)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 69, DescriptList69)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 70, DescriptList70)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 71, DescriptList71)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 72, DescriptList72)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 73, DescriptList73)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 74, DescriptList74)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 75, DescriptList75)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 76, DescriptList76)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 77, DescriptList77)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 78, DescriptList78)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 79, DescriptList79)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 80, DescriptList80)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 81, DescriptList81)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 82, DescriptList82)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 83, DescriptList83)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 84, DescriptList84)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 85, DescriptList85)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 86, DescriptList86)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 87, DescriptList87)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 88, DescriptList88)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 89, DescriptList89)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 90, DescriptList90)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 91, DescriptList91)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 92, DescriptList92)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 93, DescriptList93)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 94, DescriptList94)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 95, DescriptList95)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 96, DescriptList96)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 97, DescriptList97)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 98, DescriptList98)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 99, DescriptList99)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 100, DescriptList100)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 101, DescriptList101)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 102, DescriptList102)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 103, DescriptList103)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 104, DescriptList104)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 105, DescriptList105)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 106, DescriptList106)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 107, DescriptList107)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 108, DescriptList108)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 109, DescriptList109)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 110, DescriptList110)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 111, DescriptList111)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 112, DescriptList112)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 113, DescriptList113)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 114, DescriptList114)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 115, DescriptList115)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 116, DescriptList116)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 117, DescriptList117)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 118, DescriptList118)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 119, DescriptList119)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 120, DescriptList120)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 121, DescriptList121)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 122, DescriptList122)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 123, DescriptList123)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 124, DescriptList124)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 125, DescriptList125)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 126, DescriptList126)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 127, DescriptList127)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 128, DescriptList128)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 129, DescriptList129)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 130, DescriptList130)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 131, DescriptList131)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 132, DescriptList132)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 133, DescriptList133)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 134, DescriptList134)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 135, DescriptList135)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 136, DescriptList136)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 137, DescriptList137)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 138, DescriptList138)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 139, DescriptList139)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 140, DescriptList140)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 141, DescriptList141)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 142, DescriptList142)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 143, DescriptList143)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 144, DescriptList144)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 145, DescriptList145)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 146, DescriptList146)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 147, DescriptList147)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 148, DescriptList148)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 149, DescriptList149)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 150, DescriptList150)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 151, DescriptList151)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 152, DescriptList152)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 153, DescriptList153)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 154, DescriptList154)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 155, DescriptList155)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 156, DescriptList156)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 157, DescriptList157)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 158, DescriptList158)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 159, DescriptList159)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 160, DescriptList160)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 161, DescriptList161)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 162, DescriptList162)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 163, DescriptList163)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 164, DescriptList164)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 165, DescriptList165)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 166, DescriptList166)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 167, DescriptList167)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 168, DescriptList168)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 169, DescriptList169)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 170, DescriptList170)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 171, DescriptList171)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 172, DescriptList172)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 173, DescriptList173)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 174, DescriptList174)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 175, DescriptList175)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 176, DescriptList176)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 177, DescriptList177)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 178, DescriptList178)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 179, DescriptList179)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 180, DescriptList180)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 181, DescriptList181)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 182, DescriptList182)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 183, DescriptList183)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 184, DescriptList184)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 185, DescriptList185)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 186, DescriptList186)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 187, DescriptList187)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 188, DescriptList188)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 189, DescriptList189)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 190, DescriptList190)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 191, DescriptList191)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 192, DescriptList192)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 193, DescriptList193)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 194, DescriptList194)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 195, DescriptList195)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 196, DescriptList196)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 197, DescriptList197)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 198, DescriptList198)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 199, DescriptList199)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 200, DescriptList200)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 201, DescriptList201)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 202, DescriptList202)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 203, DescriptList203)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 204, DescriptList204)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 205, DescriptList205)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 206, DescriptList206)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 207, DescriptList207)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 208, DescriptList208)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 209, DescriptList209)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 210, DescriptList210)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 211, DescriptList211)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 212, DescriptList212)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 213, DescriptList213)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 214, DescriptList214)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 215, DescriptList215)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 216, DescriptList216)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 217, DescriptList217)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 218, DescriptList218)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 219, DescriptList219)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 220, DescriptList220)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 221, DescriptList221)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 222, DescriptList222)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 223, DescriptList223)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 224, DescriptList224)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 225, DescriptList225)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 226, DescriptList226)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 227, DescriptList227)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 228, DescriptList228)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 229, DescriptList229)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 230, DescriptList230)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 231, DescriptList231)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 232, DescriptList232)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 233, DescriptList233)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 234, DescriptList234)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 235, DescriptList235)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 236, DescriptList236)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 237, DescriptList237)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 238, DescriptList238)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 239, DescriptList239)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 240, DescriptList240)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 241, DescriptList241)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 242, DescriptList242)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 243, DescriptList243)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 244, DescriptList244)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 245, DescriptList245)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 246, DescriptList246)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 247, DescriptList247)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 248, DescriptList248)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 249, DescriptList249)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 250, DescriptList250)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 251, DescriptList251)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 252, DescriptList252)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 253, DescriptList253)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 254, DescriptList254)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 255, DescriptList255)
            ' Offsets 256 to 260 take DescriptList257 through DescriptList261, so these five lists
            ' sit at columns 264 to 268, the highest columns in the map.
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 256, DescriptList257)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 257, DescriptList258)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 258, DescriptList259)

            ' Columns 267 and 268 close the map. A row with every column present therefore has 269
            ' fields, timestamp included, plus the empty field after the trailing comma.
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 259, DescriptList260)
            SMB1398DCECatalogItemToColumnMap.Add(iFirstRegisterColIndex + 260, DescriptList261)

        Else
        End If
    End Sub

    ''' <summary>
    ''' Shared across all callers. It starts as the literal text UNKNOWN rather than a folder path.
    ''' </summary>
    Public Shared SaveDCEFilesRootPath As String = "UNKNOWN"

#End Region

#Region "enums"

    ''' <summary>
    ''' Result codes for SaveDCEFileSet and AddRowToDCECatalog. In this class the values returned
    ''' are SUCCESS, FILE_NOT_FOUND, FILE_BACKUP_FAILURE and FAIL_UNKNOWN. FAIL_UNKNOWN is also what
    ''' either method returns when it catches an exception.
    ''' </summary>
    Public Enum DCE_FILE_SAVE_OUTCOME
        DCE_FILE_SAVE_SUCCESS
        DCE_FILE_SAVE_FAIL_NETWORK_ACCESS
        DCE_FILE_SAVE_FAIL_FILE_NOT_FOUND
        DCE_FILE_SAVE_FAIL_FILE_BACKUP_FAILURE
        DCE_FILE_SAVE_FAIL_FILE_WRITE_Z
        DCE_FILE_SAVE_FAIL_UNKNOWN
    End Enum

#End Region

#Region "APIs for backing up DCE file set, adding a row to DCE catalog, saving set of DCE files of interest"

    ''' <summary>
    ''' Copies the whole input folder, with its subfolders and files, into the output folder using
    ''' the Microsoft.VisualBasic FileIO library. The destination is created if it is missing. If a
    ''' file of the same name already exists there, CopyDirectory with no overwrite flag throws, and
    ''' that lands in the Catch. Returns SUCCESS only when the copy finishes; otherwise it returns
    ''' FAIL_UNKNOWN after a message box.
    ''' </summary>
    Public Shared Function SaveDCEFileSet(ByVal strInputFilesFolder As String, ByVal strOutputFilesFolder As String) As clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME

        ' Starts as the failure value so that any exception thrown by the copy leaves FAIL_UNKNOWN
        ' in place.
        Dim eReturn As clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME = clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_FAIL_UNKNOWN
        Try
            FileIO.FileSystem.CopyDirectory(strInputFilesFolder, strOutputFilesFolder)
            eReturn = clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_SUCCESS
        Catch oException As Exception
            ' Only the stack trace is shown, not the exception message. The dialog is modal, so
            ' the call does not return until the user closes it.
            MsgBox("Exception while saving DCE file set: " + oException.StackTrace)
        End Try

        ' Assigning to the function name sets the return value; execution reaches here on both the
        ' success path and the exception path.
        SaveDCEFileSet = eReturn

    End Function

    ''' <summary>
    ''' A catalog row as BuildNewDCECatalogFileLine sees it: the elements to place, and, after a
    ''' build that completes, the line text without its line break.
    ''' </summary>
    Public Interface IDCECatalogRowData
        Property RowDataItemList As List(Of IDCECatalogDataElement)
        Property RowText As String
    End Interface

    ''' <summary>
    ''' Plain holder for a row. The constructor is the only place here that resets the elements;
    ''' setting RowDataItemList directly leaves them as they are.
    ''' </summary>
    Public Class DCECatalogRowData
        Implements IDCECatalogRowData
        ''' <summary>
        ''' Holds the caller's list itself. BuildNewDCECatalogFileLine sorts it in place and
        ''' rewrites each element's column, and the caller sees both changes.
        ''' </summary>
        Private _oDCEDataList As List(Of IDCECatalogDataElement)
        ''' <summary>
        ''' Nothing until a build completes. A failed build leaves any earlier text in place.
        ''' </summary>
        Private _strRowText As String
        Public Property RowDataItemList As List(Of IDCECatalogDataElement) Implements IDCECatalogRowData.RowDataItemList
            Get
                Return _oDCEDataList
            End Get
            Set(ByVal value As List(Of IDCECatalogDataElement))
                _oDCEDataList = value
            End Set
        End Property

        Public Property RowText As String Implements IDCECatalogRowData.RowText
            Get
                Return _strRowText
            End Get
            Set(ByVal value As String)
                _strRowText = value
            End Set
        End Property

        ''' <summary>
        ''' Takes the list as given and marks each element unplaced, with column -1 and not
        ''' assigned. A Nothing list makes the For Each throw NullReferenceException. An empty list
        ''' is accepted and later yields a row holding only the timestamp.
        ''' </summary>
        Public Sub New(ByVal oDCECatalogDataList As List(Of IDCECatalogDataElement))
            _oDCEDataList = oDCECatalogDataList
            For Each oElement As IDCECatalogDataElement In _oDCEDataList
                oElement.DCECatalogZeroBasedColumnIndex = -1 'initialize unassigned column index; this will be assigned in method below
                oElement.IsColumnAssigned = False
            Next
        End Sub

    End Class

    ''' <summary>
    ''' One value to write into a catalog row. DescriptionsList holds the texts matched against the
    ''' column map. The build fills DCECatalogZeroBasedColumnIndex and IsColumnAssigned, so callers
    ''' need to set only DescriptionsList and Value.
    ''' </summary>
    Public Interface IDCECatalogDataElement
        Property DCECatalogZeroBasedColumnIndex As Integer
        Property DescriptionsList As List(Of String)
        Property Value As String
        Property IsColumnAssigned As Boolean

    End Interface

    ''' <summary>
    ''' Sorting a row relies on the IComparable implementation here. Elements of another
    ''' IDCECatalogDataElement class that is not comparable make List.Sort throw
    ''' InvalidOperationException during the build, which the build's Catch then reports.
    ''' </summary>
    Public Class DCECatalogDataElement
        Implements IDCECatalogDataElement
        Implements IComparable

        ''' <summary>
        ''' Starts at 0 after New. The row constructor and the build both reset it to -1 before
        ''' matching, and -1 means the element is left out of the line.
        ''' </summary>
        Public Property DCECatalogZeroBasedColumnIndex As Integer Implements IDCECatalogDataElement.DCECatalogZeroBasedColumnIndex
        ''' <summary>
        ''' Defaults to Nothing and must be set before a build. The build loops over it, and a
        ''' Nothing list throws NullReferenceException, which the build catches and reports in a
        ''' message box.
        ''' </summary>
        Public Property DescriptionsList As List(Of String) Implements IDCECatalogDataElement.DescriptionsList
        ''' <summary>
        ''' Written into the line as is, without quoting. A comma inside it splits it into extra
        ''' fields and moves every later value one column right. Nothing is written as an empty
        ''' field, because VB string concatenation treats Nothing as empty.
        ''' </summary>
        Public Property Value As String Implements IDCECatalogDataElement.Value
        ''' <summary>
        ''' Becomes True once one of the element's descriptions matches; the match loops read it to
        ''' stop searching after the first column is found.
        ''' </summary>
        Public Property IsColumnAssigned As Boolean Implements IDCECatalogDataElement.IsColumnAssigned

        ''' <summary>
        ''' Leaves every property at its default: column 0, descriptions and value Nothing, and not
        ''' assigned.
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Orders elements by column index alone, so List.Sort puts them in the order the line is
        ''' written, with unplaced elements at -1 first. Two elements with the same column compare
        ''' as equal, and List.Sort does not keep their original relative order.
        ''' </summary>
        Public Function CompareTo(ByVal oOtherParam As Object) As Integer Implements IComparable.CompareTo
            Dim iReturn As Integer = 0
            Try
                ' CType throws InvalidCastException when the argument is another type. Nothing
                ' passes the cast but fails on the next line. Both cases end in the Catch, which
                ' replaces the original exception with a general one carrying only its own message
                ' text.
                Dim oOther As DCECatalogDataElement = CType(oOtherParam, DCECatalogDataElement)

                ' Integer.CompareTo returns a negative value, zero or a positive value. For
                ' example, column 3 compared with column 10 gives a negative value, so the
                ' column-3 element sorts first.
                iReturn = Me.DCECatalogZeroBasedColumnIndex.CompareTo(oOther.DCECatalogZeroBasedColumnIndex)
            Catch oException As Exception
                'handle exception and throw new exception
                Throw New Exception("Cannot compare DCECatalogDataElement object to object of another type")
            Finally
            End Try

            CompareTo = iReturn
        End Function
    End Class

    ''' <param name="iTimestampCol">0-based index of column in which to place timestamp</param>
    Private Shared Function BuildNewDCECatalogFileLine(ByRef oRowDataParam As IDCECatalogRowData, _
                                                       ByVal strTimestampKey As String, _
                                                       ByVal iTimestampCol As Integer) As String


        ' Builds one CSV line in four passes over the row. It resets every element, gives each
        ' element the column whose map list shares one of its descriptions, writes empty fields up
        ' to the timestamp column followed by the timestamp, then sorts by column and writes each
        ' value after the commas needed to reach its column. Every field, the last included, is
        ' followed by a comma. It reads the shared map, so SetPartNameForDCECatalog must have run
        ' first; with a Nothing map and a non-empty element list, the matching loop throws and
        ' only a line break is returned.
        Dim strReturn As String = ""
        ' Counts the fields written so far. It always equals the number of commas in strReturn,
        ' which is how the placement step knows which column comes next.
        Dim iColumnCount As Integer = 0
        Try

            ' Clears any columns left from an earlier build or set by the caller, so only matches
            ' against the current map count.
            For Each oDCECatalogDataItem As IDCECatalogDataElement In oRowDataParam.RowDataItemList
                oDCECatalogDataItem.IsColumnAssigned = False
                oDCECatalogDataItem.DCECatalogZeroBasedColumnIndex = -1
            Next

            ' For each element, walks the map entries and tests every description of the element
            ' against every text in the entry's list. The Exit For further down stops at the first
            ' entry that matched, so an element whose texts appear in two lists takes whichever
            ' entry the dictionary yields first.
            For Each oDCECatalogDataItem As IDCECatalogDataElement In oRowDataParam.RowDataItemList

                For Each oKVP As KeyValuePair(Of Integer, List(Of String)) In clsSaveDCEFiles.SMB1398DCECatalogItemToColumnMap

                    Dim DescriptionsList As List(Of String) = oKVP.Value
                    ' The element's descriptions are tried in list order. Once one matches, the
                    ' check at the top of this loop skips the rest.
                    For Each DCECatalogFileDescription As String In oDCECatalogDataItem.DescriptionsList

                        If oDCECatalogDataItem.IsColumnAssigned Then
                            Exit For
                        End If
                        For Each DescriptionToMatch As String In DescriptionsList
                            ' Upper-casing both sides makes the comparison ignore letter case, so
                            ' "comm" and "Comm" both match the COMM list. No trimming is done, so
                            ' leading or trailing spaces prevent a match.
                            If DescriptionToMatch.ToUpper = DCECatalogFileDescription.ToUpper Then
                                ' Assigning does not exit the inner loop. Any further match inside
                                ' the same list gives the same key, so the result does not change.
                                oDCECatalogDataItem.DCECatalogZeroBasedColumnIndex = oKVP.Key
                                oDCECatalogDataItem.IsColumnAssigned = True
                            End If
                        Next

                    Next

                    ' Leaves the map walk as soon as this element is placed. An element with no
                    ' matching text stays at -1 and is dropped from the line later.
                    If oDCECatalogDataItem.IsColumnAssigned Then
                        Exit For
                    End If
                Next
            Next

            'pad with empty columns up to the timestamp column
            While iColumnCount < iTimestampCol
                ' With iTimestampCol at 0, as AddRowToDCECatalog passes, this loop does not run
                ' and the timestamp is the first field. With 2 it writes two commas, leaving
                ' columns 0 and 1 empty.
                strReturn = strReturn + ","
                iColumnCount += 1
            End While

            'Write timestamp data
            strReturn = strReturn + strTimestampKey + ","
            ' After the timestamp the count is iTimestampCol + 1, so an element mapped to a column
            ' at or below the timestamp column falls into the error branch below.
            iColumnCount += 1

            'bring all the pieces together
            oRowDataParam.RowDataItemList.Sort()
            ' The list was just sorted in place by column through DCECatalogDataElement.CompareTo,
            ' so unplaced elements at -1 come first and the test below skips them.
            For Each oDCECatalogDataItem As IDCECatalogDataElement In oRowDataParam.RowDataItemList

                If oDCECatalogDataItem.DCECatalogZeroBasedColumnIndex < 0 Then
                    Continue For
                End If

                ' After sorting, columns must strictly increase. This catches any element
                ' whose column is at or below the last column already written, such as a
                ' second element mapped to the same column. It shows this message and skips
                ' that element, so every later element still lands in its own column.
                If oDCECatalogDataItem.DCECatalogZeroBasedColumnIndex < iColumnCount Then
                    ' The message shows the line built so far. The dialog is modal, and the loop
                    ' waits for it to close before moving on to the next element.
                    MsgBox("Error in processing DCE catalog row data: data of value " & oDCECatalogDataItem.Value & " specified to be at column index " & oDCECatalogDataItem.DCECatalogZeroBasedColumnIndex & " when row text already built is as follows: " & vbCrLf & strReturn)
                    Continue For
                ElseIf (oDCECatalogDataItem.DCECatalogZeroBasedColumnIndex = iColumnCount) Then 'no extra commas necessary
                    ' The column equals the next free field, so the value goes straight in. For
                    ' example, after "T," the count is 1, and an element for column 1 with value A
                    ' yields "T,A,".
                    strReturn += oDCECatalogDataItem.Value + ","
                    iColumnCount += 1
                Else
                    ' Fills the gap with empty fields. For example, after "T,A," the count is 2.
                    ' An element for column 5 needs 5 - 2 = 3 commas, giving "T,A,,,," with count
                    ' 5. Its value B then makes "T,A,,,,B," with count 6, so B is the sixth field,
                    ' column 5.
                    Dim iNumberCommasNeeded = oDCECatalogDataItem.DCECatalogZeroBasedColumnIndex - iColumnCount
                    For i As Integer = 1 To iNumberCommasNeeded
                        strReturn += ","
                        iColumnCount += 1
                    Next
                    strReturn += oDCECatalogDataItem.Value + ","
                    iColumnCount += 1
                End If
            Next

            ' RowText is set only when the loop finishes. It never carries the line break that the
            ' Finally block adds to the returned string.
            oRowDataParam.RowText = strReturn

        Catch oException As Exception
            ' On any exception the text built so far is kept. The caller still receives that
            ' partial text, ended by the line break the Finally adds.
            MsgBox("Exception while building DCE catalog row data: " & oException.Message & vbCrLf & oException.StackTrace)
        Finally
            ' Runs on both paths, so the returned text always ends with CR LF, and the next
            ' appended row therefore starts on a line of its own.
            strReturn += vbCrLf
        End Try

        BuildNewDCECatalogFileLine = strReturn
    End Function

    ''' <summary>
    ''' Appends one row to the catalog file at folder\name. In order, it sets the row number to -1,
    ''' rebuilds the column map for the part, checks that the file exists, copies it into
    ''' folder\BACKUPS under the file name followed by "_pre_" and the ticks text, builds the line
    ''' with the ticks text as its first field, appends it, then rereads the file to report the row
    ''' number. Each failure ends with a message box and its outcome, and the row number stays -1
    ''' unless the whole sequence completes.
    ''' </summary>
    Public Shared Function AddRowToDCECatalog(ByVal oRowData As IDCECatalogRowData, _
                                              ByVal strCatalogFileFolder As String, _
                                              ByVal strCatalogFileName As String, _
                                              ByVal strTicksParam As String, _
                                              ByVal ePartParam As DCE_CATALOG_FILE_PART_NAME, _
                                              ByRef iRowNumberParam As Integer) As clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME
        Dim eReturn As clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME = clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_FAIL_UNKNOWN
        ' This same folder\name path is used for the existence check, the backup source and the
        ' append.
        Dim strCatalogFilePath As String = strCatalogFileFolder + "\" + strCatalogFileName

        Try
            ' Set first, so every early exit, including the backup-failure Return and the Catch,
            ' reports -1.
            iRowNumberParam = -1
            ' Rebuilds the shared map before the line is built. For a part other than SMB1398 the
            ' map is empty, and the appended row holds only the ticks text.
            SetPartNameForDCECatalog(ePartParam)
            'make sure file exists
            If Not System.IO.File.Exists(strCatalogFilePath) Then
                ' A missing catalog is not created here. The method returns FILE_NOT_FOUND without
                ' writing anything.
                MsgBox("Could not find DCE catalog file " + strCatalogFilePath + ", so will not attempt to save data to DCE catalog file.")
                eReturn = clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_FAIL_FILE_NOT_FOUND
            Else
                'back up file
                Try
                    ' File.Copy without overwrite throws if the BACKUPS folder is missing or a
                    ' backup with the same ticks text already exists, so the ticks text must
                    ' differ between calls. For example, catalog.csv with ticks 123 is copied to
                    ' BACKUPS\catalog.csv_pre_123.
                    System.IO.File.Copy(strCatalogFilePath, _
                                        strCatalogFileFolder + "\BACKUPS\" + strCatalogFileName + "_pre_" + strTicksParam)
                Catch oBackupException As Exception
                    MsgBox("Failed to back up target DCE catalog file " + strCatalogFilePath + _
                           ", so will not attempt to add to existing file. Please be sure folder " + strCatalogFileFolder + _
                           "\BACKUPS exists to allow backup.")
                    eReturn = clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_FAIL_FILE_BACKUP_FAILURE
                    ' Returns at once, so the catalog is never appended to until a backup has been
                    ' taken.
                    Return eReturn
                End Try

                'Get current contents of file
                Dim oFullDCECatalogFile() As String = System.IO.File.ReadAllLines(strCatalogFileFolder + "\" + strCatalogFileName)

                ' Passing column 0 makes the ticks text the first field, and the mapped columns
                ' follow at their own indexes. The builder reports its own errors in message boxes
                ' and still returns text, which is appended below.
                Dim strNewCatalogLine As String = BuildNewDCECatalogFileLine(oRowData, strTicksParam, 0)

                'write out new row to the file
                Dim strExistingCatalogText As String = System.IO.File.ReadAllText(strCatalogFilePath)
                ' Checks whether the text ends with either CR or LF. A file whose last line has no
                ' line break still gets the new row on a line of its own, and an empty file gets
                ' no leading break.
                If strExistingCatalogText.Length > 0 AndAlso Not (strExistingCatalogText.EndsWith(vbLf) OrElse strExistingCatalogText.EndsWith(vbCr)) Then
                    strNewCatalogLine = vbCrLf + strNewCatalogLine
                End If
                ' Writes the line, with its trailing CR LF, at the end of the file and leaves
                ' every earlier line untouched.
                System.IO.File.AppendAllText(strCatalogFilePath, strNewCatalogLine)
                ' Reread after the append so the line count includes the new row.
                oFullDCECatalogFile = System.IO.File.ReadAllLines(strCatalogFilePath)
                ' This is the 1-based line number of the new row, header lines included. For
                ' example, a file of 5 lines before the append gives 6. A line break is put
                ' first when the file did not end with one, so the new row never joins the
                ' last existing line.
                iRowNumberParam = oFullDCECatalogFile.Count

                eReturn = clsSaveDCEFiles.DCE_FILE_SAVE_OUTCOME.DCE_FILE_SAVE_SUCCESS
            End If

        Catch oException As Exception
            ' Any other failure, such as a read or append error, ends here with FAIL_UNKNOWN. The
            ' message shows only the stack trace.
            MsgBox("Exception while saving DCE file set: " + oException.StackTrace)
        End Try

        AddRowToDCECatalog = eReturn

    End Function

#End Region

End Class
