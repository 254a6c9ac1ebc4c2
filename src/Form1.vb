Imports System.Media
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' String fields here start as Nothing, not as an empty string. The &amp; operator treats
    ''' Nothing as empty, but calling a String method on one of these before assignment throws.
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' Each Dim here that has no access keyword declares a Private field, so only code inside Form1
    ''' can read or change these values.
    ''' </summary>
    Dim FileTitle As String
    Dim strLine As String, tempLine As String
    Dim posCall As Integer, lenCall As String, strCall As String
    ''' <summary>
    ''' posDXCC and lenDXCC are Integer and strDXCC is String; the same pos, len and str triple
    ''' recurs for mode, sub mode, band, WAZ, CNTY and WPX.
    ''' </summary>
    Dim posDXCC As Integer, lenDXCC As Integer, strDXCC As String
    ''' <summary>
    ''' Every Integer field in this class starts at 0 for each new Form1 and keeps its value for the
    ''' life of that instance. Nothing in these declarations zeroes a counter again, so a second
    ''' pass over data adds to whatever the first pass left unless a reset runs before it.
    ''' </summary>
    Dim numAll As Integer
    Dim posMode As Integer, lenMode As Integer, strMode As String
    Dim posSubMode As Integer, lenSubMode As Integer, strSubMode As String
    ''' <summary>
    ''' posYear, posWAS, posWAC and posGrid each come with one or more str fields but no len field
    ''' of their own.
    ''' </summary>
    Dim posYear As Integer, strYear As String, strMonth As String, strDate As String
    ''' <summary>
    ''' fromYear and toYear are Strings, so any ordering between them is string ordering: digit
    ''' strings of equal length compare as their numbers do ("2019" before "2021"), but "999" sorts
    ''' after "2021".
    ''' </summary>
    Dim fromYear As String, toYear As String
    Dim posBand As Integer, lenBand As Integer, strBand As String
    Dim posWAZ As Integer, lenWAZ As Integer, strWAZ As String
    Dim posWAS As Integer, strWAS As String
    Dim posWAC As Integer, strWAC As String
    Dim posGrid As Integer, strGrid As String

    ''' <summary>
    ''' Checking one of these String fields against "" with = gives True while it still holds
    ''' Nothing, because Visual Basic's = treats Nothing as an empty string; a test with Is Nothing
    ''' tells the two apart.
    ''' </summary>
    Dim tempYear As String, tempMode As String, tempBand As String
    Dim selectYear As String, selectMode As String

    ''' <summary>
    ''' tempCQDXFIELD and mCQDXFIELD are the first of several String and Integer pairs that share a
    ''' stem, as do tempDXCC with mDXCC, tempWAZ with mWAZ, tempWAS with mWAS and tempDXCCdel with
    ''' mDXCCdel; nothing in the declarations links the two fields of a pair.
    ''' </summary>
    Dim tempCQDXFIELD As String
    Dim mCQDXFIELD As Integer
    ''' <summary>
    ''' These are twelve separate fields rather than an array, so no loop can index them. Code must
    ''' name each one.
    ''' </summary>
    Dim m01 As Integer, m02 As Integer, m03 As Integer, m04 As Integer, m05 As Integer, m06 As Integer, m07 As Integer, m08 As Integer, m09 As Integer, m10 As Integer, m11 As Integer, m12 As Integer
    ''' <summary>
    ''' With no As clause this field is Object, so it can hold any value and calls on it bind late.
    ''' That only compiles with Option Strict Off.
    ''' </summary>
    Dim chartColor
    ''' <summary>
    ''' totalByYear, like every Integer counter here, tops out at 2,147,483,647; with Visual Basic's
    ''' default overflow checking, one more increment past that raises an OverflowException rather
    ''' than wrapping to a negative value.
    ''' </summary>
    Dim totalByYear As Integer
    Dim tempYear2 As String
    ''' <summary>
    ''' Seven counters share the Year suffix; rttyyear is written in lower case, but since names
    ''' ignore case, RTTYYear or rttyYear anywhere in the class names this same field.
    ''' </summary>
    Dim cwYear As Integer, ft4Year As Integer, ft8Year As Integer, pskYear As Integer, rttyyear As Integer, ssbYear As Integer, otherYear As Integer
    ''' <summary>
    ''' Eleven band counters end in Year, ten with numbered prefixes plus mOtherYear; the same
    ''' eleven band stems appear again with a B suffix and with a month suffix.
    ''' </summary>
    Dim m160Year As Integer, m80Year As Integer, m40Year As Integer, m30Year As Integer, m20Year As Integer, m17Year As Integer, m15Year As Integer, m12Year As Integer, m10Year As Integer, m6Year As Integer, mOtherYear As Integer
    ''' <summary>
    ''' mOther and mMixMode are two separate fields on this line, and mMix on a later line is a
    ''' third; none of them is derived from another, so each changes only where code assigns it.
    ''' </summary>
    Dim mCW As Integer, mFT4 As Integer, mFT8 As Integer, mPSK As Integer, mRTTY As Integer, mSSB As Integer, mOther As Integer, mMixMode As Integer
    Dim tempMonth As String, tempMonth2 As String
    ''' <summary>
    ''' This line has seven two-letter prefixes, AF, AN, AS, EU, NA, OC and SA; the later sets
    ''' ending in m and in month, and the OT blocks, have six, with no AN entry.
    ''' </summary>
    Dim mAF As Integer, mAN As Integer, mAS As Integer, mEU As Integer, mNA As Integer, mOC As Integer, mSA As Integer
    Dim qslR As String, lotwR As String, eqslR As String
    Dim mDXCC As Integer, tempDXCC As String
    Dim mWAZ As Integer, tempWAZ As String
    Dim mWAS As Integer, tempWAS As String
    Dim qslS As String, lotwS As String, eqslS As String
    ''' <summary>
    ''' One counter here for each of the six strings qslR, lotwR, eqslR, qslS, lotwS and eqslS; the
    ''' link between each string and its counter is by name only.
    ''' </summary>
    Dim mQSLR As Integer, mLOTWR As Integer, mEQSLR As Integer, mQSLS As Integer, mLOTWS As Integer, mEQSLS As Integer
    Dim mMix As Integer
    Dim mAFm As Integer, mASm As Integer, mEUm As Integer, mNAm As Integer, mOCm As Integer, mSAm As Integer
    Dim mLine As Integer
    Dim m160B As Integer, m80B As Integer, m40B As Integer, m30B As Integer, m20B As Integer, m17B As Integer, m15B As Integer, m12B As Integer, m10B As Integer, m6B As Integer, mOtherB As Integer
    Dim strCNTY As String, posCNTY As Integer, lenCNTY As Integer
    Dim tempCNTYx As String, tempGRIDx As String
    ''' <summary>
    ''' This group pairs posDXCCdeleted and strDXCCdeleted with a count, numDXCCdeletedField, rather
    ''' than with a len field as the other DXCC group does.
    ''' </summary>
    Dim posDXCCdeleted As Integer, strDXCCdeleted As String, numDXCCdeletedField As Integer
    Dim mDXCCdel As Integer, tempDXCCdel As String
    Dim strWPX As String, posWPX As Integer, lenWPX As Integer
    Dim q As Integer
    ''' <summary>
    ''' Identifiers in Visual Basic ignore case, so inside this class an unqualified utcNow means
    ''' this field, not DateTime.UtcNow. Until assigned it holds DateTime.MinValue.
    ''' </summary>
    Dim utcNow As DateTime
    Dim strThisYear As String, strThisMonth As String
    ''' <summary>
    ''' Eleven counters use the month suffix, ten numbered bands plus numOthermonth, matching the
    ''' band sets that end in Year and in B.
    ''' </summary>
    Dim num160month As Integer, num80month As Integer, num40month As Integer, num30month As Integer, num20month As Integer, num17month As Integer, num15month As Integer, num12month As Integer, num10month As Integer, num6month As Integer, numOthermonth As Integer
    ''' <summary>
    ''' The seven mode counters ending in month line up one for one with the seven ending in Year,
    ''' rttyyear included.
    ''' </summary>
    Dim CWmonth As Integer, FT4month As Integer, FT8month As Integer, PSKmonth As Integer, RTTYmonth As Integer, SSBmonth As Integer, Othermonth As Integer
    ''' <summary>
    ''' TotalThisMonth is its own field, not a sum of the month counters around it; it agrees with
    ''' them only as far as the code that increments them keeps them in step.
    ''' </summary>
    Dim TotalThisMonth As Integer
    Dim AFmonth As Integer, ASmonth As Integer, EUmonth As Integer, NAmonth As Integer, OCmonth As Integer, SAmonth As Integer
    Dim numInformationalEntry As Integer, numUnknownDXCC As Integer
    ''' <summary>
    ''' There are thirty-one separate counters, suffixes 01 to 31, across these three lines. As with
    ''' the other groups, no loop can reach them by index.
    ''' </summary>
    Dim num01Day As Integer, num02Day As Integer, num03Day As Integer, num04Day As Integer, num05Day As Integer, num06Day As Integer, num07Day As Integer, num08Day As Integer, num09Day As Integer, num10Day As Integer
    Dim num11Day As Integer, num12Day As Integer, num13Day As Integer, num14Day As Integer, num15Day As Integer, num16Day As Integer, num17Day As Integer, num18Day As Integer, num19Day As Integer, num20Day As Integer
    ''' <summary>
    ''' There is no counter here for any day value outside 01 to 31.
    ''' </summary>
    Dim num21Day As Integer, num22Day As Integer, num23Day As Integer, num24Day As Integer, num25Day As Integer, num26Day As Integer, num27Day As Integer, num28Day As Integer, num29Day As Integer, num30Day As Integer, num31Day As Integer
    Dim strDay As String, strThisDay As String
    ''' <summary>
    ''' Four sets of eight counters follow for DXCC, WAZ, WAS and WAC, each with CW, FT4, FT8, PSK,
    ''' RTTY, SSB, an other entry and Mix; only the DXCC set spells that entry Other, the rest use
    ''' Other2.
    ''' </summary>
    Dim mDXCCCW As Integer, mDXCCFT4 As Integer, mDXCCFT8 As Integer, mDXCCPSK As Integer, mDXCCRTTY As Integer, mDXCCSSB As Integer, mDXCCOther As Integer, mDXCCMix As Integer
    Dim mWAZCW As Integer, mWAZFT4 As Integer, mWAZFT8 As Integer, mWAZPSK As Integer, mWAZRTTY As Integer, mWAZSSB As Integer, mWAZOther2 As Integer, mWAZMix As Integer
    Dim mWASCW As Integer, mWASFT4 As Integer, mWASFT8 As Integer, mWASPSK As Integer, mWASRTTY As Integer, mWASSSB As Integer, mWASOther2 As Integer, mWASMix As Integer
    Dim mWACCW As Integer, mWACFT4 As Integer, mWACFT8 As Integer, mWACPSK As Integer, mWACRTTY As Integer, mWACSSB As Integer, mWACOther2 As Integer, mWACMix As Integer
    ''' <summary>
    ''' The DXCC String set here stops at seven, with no Mix entry; its Mix strings sit on the next
    ''' line, while the WAZ, WAS and WAC String sets each keep their Mix field on their own line.
    ''' </summary>
    Dim tempDXCCCW As String, tempDXCCFT4 As String, tempDXCCFT8 As String, tempDXCCPSK As String, tempDXCCRTTY As String, tempDXCCSSB As String, tempDXCCOther2 As String
    ''' <summary>
    ''' Ten of these Mix strings carry a numbered band prefix and none an Other prefix, so
    ''' tempDXCCMix is the only one here not tied to a band.
    ''' </summary>
    Dim tempDXCC6Mix As String, tempDXCC10Mix As String, tempDXCC12Mix As String, tempDXCC15Mix As String, tempDXCC17Mix As String, tempDXCC20Mix As String, tempDXCC30Mix As String, tempDXCC40Mix As String, tempDXCC80Mix As String, tempDXCC160Mix As String, tempDXCCMix As String
    Dim tempWAZCW As String, tempWAZFT4 As String, tempWAZFT8 As String, tempWAZPSK As String, tempWAZRTTY As String, tempWAZSSB As String, tempWAZOther2 As String, tempWAZMix As String
    Dim tempWASCW As String, tempWASFT4 As String, tempWASFT8 As String, tempWASPSK As String, tempWASRTTY As String, tempWASSSB As String, tempWASOther2 As String, tempWASMix As String
    Dim tempWACCW As String, tempWACFT4 As String, tempWACFT8 As String, tempWACPSK As String, tempWACRTTY As String, tempWACSSB As String, tempWACOther2 As String, tempWACMix As String
    ''' <summary>
    ''' One field for each of ten band prefixes and each suffix 01 to 12 gives 120 counters. The
    ''' prefixes match the band groups above but have no Other entry.
    ''' </summary>
    Dim m160_01 As Integer, m160_02 As Integer, m160_03 As Integer, m160_04 As Integer, m160_05 As Integer, m160_06 As Integer, m160_07 As Integer, m160_08 As Integer, m160_09 As Integer, m160_10 As Integer, m160_11 As Integer, m160_12 As Integer
    ''' <summary>
    ''' Unlike the OT blocks further down, each line here holds all twelve counters for a single
    ''' band prefix.
    ''' </summary>
    Dim m80_01 As Integer, m80_02 As Integer, m80_03 As Integer, m80_04 As Integer, m80_05 As Integer, m80_06 As Integer, m80_07 As Integer, m80_08 As Integer, m80_09 As Integer, m80_10 As Integer, m80_11 As Integer, m80_12 As Integer
    Dim m40_01 As Integer, m40_02 As Integer, m40_03 As Integer, m40_04 As Integer, m40_05 As Integer, m40_06 As Integer, m40_07 As Integer, m40_08 As Integer, m40_09 As Integer, m40_10 As Integer, m40_11 As Integer, m40_12 As Integer
    Dim m30_01 As Integer, m30_02 As Integer, m30_03 As Integer, m30_04 As Integer, m30_05 As Integer, m30_06 As Integer, m30_07 As Integer, m30_08 As Integer, m30_09 As Integer, m30_10 As Integer, m30_11 As Integer, m30_12 As Integer
    Dim m20_01 As Integer, m20_02 As Integer, m20_03 As Integer, m20_04 As Integer, m20_05 As Integer, m20_06 As Integer, m20_07 As Integer, m20_08 As Integer, m20_09 As Integer, m20_10 As Integer, m20_11 As Integer, m20_12 As Integer
    Dim m17_01 As Integer, m17_02 As Integer, m17_03 As Integer, m17_04 As Integer, m17_05 As Integer, m17_06 As Integer, m17_07 As Integer, m17_08 As Integer, m17_09 As Integer, m17_10 As Integer, m17_11 As Integer, m17_12 As Integer
    Dim m15_01 As Integer, m15_02 As Integer, m15_03 As Integer, m15_04 As Integer, m15_05 As Integer, m15_06 As Integer, m15_07 As Integer, m15_08 As Integer, m15_09 As Integer, m15_10 As Integer, m15_11 As Integer, m15_12 As Integer
    Dim m12_01 As Integer, m12_02 As Integer, m12_03 As Integer, m12_04 As Integer, m12_05 As Integer, m12_06 As Integer, m12_07 As Integer, m12_08 As Integer, m12_09 As Integer, m12_10 As Integer, m12_11 As Integer, m12_12 As Integer
    Dim m10_01 As Integer, m10_02 As Integer, m10_03 As Integer, m10_04 As Integer, m10_05 As Integer, m10_06 As Integer, m10_07 As Integer, m10_08 As Integer, m10_09 As Integer, m10_10 As Integer, m10_11 As Integer, m10_12 As Integer
    Dim m6_01 As Integer, m6_02 As Integer, m6_03 As Integer, m6_04 As Integer, m6_05 As Integer, m6_06 As Integer, m6_07 As Integer, m6_08 As Integer, m6_09 As Integer, m6_10 As Integer, m6_11 As Integer, m6_12 As Integer
    ''' <summary>
    ''' The suffixes OT00 through OT22 step by two, which gives twelve fields per band prefix and
    ''' 120 fields across this block.
    ''' </summary>
    Dim m160_OT00 As Integer, m80_OT00 As Integer, m40_OT00 As Integer, m30_OT00 As Integer, m20_OT00 As Integer, m17_OT00 As Integer, m15_OT00 As Integer, m12_OT00 As Integer, m10_OT00 As Integer, m6_OT00 As Integer
    ''' <summary>
    ''' Each OT line fixes one suffix across all ten band prefixes, so the twelve OT counters for
    ''' one band are spread over twelve lines rather than kept on one.
    ''' </summary>
    Dim m160_OT02 As Integer, m80_OT02 As Integer, m40_OT02 As Integer, m30_OT02 As Integer, m20_OT02 As Integer, m17_OT02 As Integer, m15_OT02 As Integer, m12_OT02 As Integer, m10_OT02 As Integer, m6_OT02 As Integer
    Dim m160_OT04 As Integer, m80_OT04 As Integer, m40_OT04 As Integer, m30_OT04 As Integer, m20_OT04 As Integer, m17_OT04 As Integer, m15_OT04 As Integer, m12_OT04 As Integer, m10_OT04 As Integer, m6_OT04 As Integer
    Dim m160_OT06 As Integer, m80_OT06 As Integer, m40_OT06 As Integer, m30_OT06 As Integer, m20_OT06 As Integer, m17_OT06 As Integer, m15_OT06 As Integer, m12_OT06 As Integer, m10_OT06 As Integer, m6_OT06 As Integer
    Dim m160_OT08 As Integer, m80_OT08 As Integer, m40_OT08 As Integer, m30_OT08 As Integer, m20_OT08 As Integer, m17_OT08 As Integer, m15_OT08 As Integer, m12_OT08 As Integer, m10_OT08 As Integer, m6_OT08 As Integer
    Dim m160_OT10 As Integer, m80_OT10 As Integer, m40_OT10 As Integer, m30_OT10 As Integer, m20_OT10 As Integer, m17_OT10 As Integer, m15_OT10 As Integer, m12_OT10 As Integer, m10_OT10 As Integer, m6_OT10 As Integer
    Dim m160_OT12 As Integer, m80_OT12 As Integer, m40_OT12 As Integer, m30_OT12 As Integer, m20_OT12 As Integer, m17_OT12 As Integer, m15_OT12 As Integer, m12_OT12 As Integer, m10_OT12 As Integer, m6_OT12 As Integer
    Dim m160_OT14 As Integer, m80_OT14 As Integer, m40_OT14 As Integer, m30_OT14 As Integer, m20_OT14 As Integer, m17_OT14 As Integer, m15_OT14 As Integer, m12_OT14 As Integer, m10_OT14 As Integer, m6_OT14 As Integer
    Dim m160_OT16 As Integer, m80_OT16 As Integer, m40_OT16 As Integer, m30_OT16 As Integer, m20_OT16 As Integer, m17_OT16 As Integer, m15_OT16 As Integer, m12_OT16 As Integer, m10_OT16 As Integer, m6_OT16 As Integer
    Dim m160_OT18 As Integer, m80_OT18 As Integer, m40_OT18 As Integer, m30_OT18 As Integer, m20_OT18 As Integer, m17_OT18 As Integer, m15_OT18 As Integer, m12_OT18 As Integer, m10_OT18 As Integer, m6_OT18 As Integer
    Dim m160_OT20 As Integer, m80_OT20 As Integer, m40_OT20 As Integer, m30_OT20 As Integer, m20_OT20 As Integer, m17_OT20 As Integer, m15_OT20 As Integer, m12_OT20 As Integer, m10_OT20 As Integer, m6_OT20 As Integer
    Dim m160_OT22 As Integer, m80_OT22 As Integer, m40_OT22 As Integer, m30_OT22 As Integer, m20_OT22 As Integer, m17_OT22 As Integer, m15_OT22 As Integer, m12_OT22 As Integer, m10_OT22 As Integer, m6_OT22 As Integer
    ''' <summary>
    ''' The same twelve OT suffixes repeat for six two-letter prefixes, which gives 72 fields.
    ''' </summary>
    Dim mAF_OT00 As Integer, mAS_OT00 As Integer, mEU_OT00 As Integer, mNA_OT00 As Integer, mOC_OT00 As Integer, mSA_OT00 As Integer
    ''' <summary>
    ''' As in the band OT block, each line here fixes one OT suffix across the six prefixes, so one
    ''' prefix's twelve fields run down the twelve lines.
    ''' </summary>
    Dim mAF_OT02 As Integer, mAS_OT02 As Integer, mEU_OT02 As Integer, mNA_OT02 As Integer, mOC_OT02 As Integer, mSA_OT02 As Integer
    Dim mAF_OT04 As Integer, mAS_OT04 As Integer, mEU_OT04 As Integer, mNA_OT04 As Integer, mOC_OT04 As Integer, mSA_OT04 As Integer
    Dim mAF_OT06 As Integer, mAS_OT06 As Integer, mEU_OT06 As Integer, mNA_OT06 As Integer, mOC_OT06 As Integer, mSA_OT06 As Integer
    Dim mAF_OT08 As Integer, mAS_OT08 As Integer, mEU_OT08 As Integer, mNA_OT08 As Integer, mOC_OT08 As Integer, mSA_OT08 As Integer
    Dim mAF_OT10 As Integer, mAS_OT10 As Integer, mEU_OT10 As Integer, mNA_OT10 As Integer, mOC_OT10 As Integer, mSA_OT10 As Integer
    Dim mAF_OT12 As Integer, mAS_OT12 As Integer, mEU_OT12 As Integer, mNA_OT12 As Integer, mOC_OT12 As Integer, mSA_OT12 As Integer
    Dim mAF_OT14 As Integer, mAS_OT14 As Integer, mEU_OT14 As Integer, mNA_OT14 As Integer, mOC_OT14 As Integer, mSA_OT14 As Integer
    Dim mAF_OT16 As Integer, mAS_OT16 As Integer, mEU_OT16 As Integer, mNA_OT16 As Integer, mOC_OT16 As Integer, mSA_OT16 As Integer
    Dim mAF_OT18 As Integer, mAS_OT18 As Integer, mEU_OT18 As Integer, mNA_OT18 As Integer, mOC_OT18 As Integer, mSA_OT18 As Integer
    Dim mAF_OT20 As Integer, mAS_OT20 As Integer, mEU_OT20 As Integer, mNA_OT20 As Integer, mOC_OT20 As Integer, mSA_OT20 As Integer
    Dim mAF_OT22 As Integer, mAS_OT22 As Integer, mEU_OT22 As Integer, mNA_OT22 As Integer, mOC_OT22 As Integer, mSA_OT22 As Integer
    ''' <summary>
    ''' strOT and posOT form a str and pos pair with no len field, like the year, WAS, WAC and grid
    ''' groups.
    ''' </summary>
    Dim strOT As String, posOT As Integer
    ''' <summary>
    ''' nAll is its own field and is not computed from the two-letter counters beside it. Any
    ''' relation between them holds only through the code that updates them.
    ''' </summary>
    Dim nAK As Integer, nAL As Integer, nAR As Integer, nAZ As Integer, nCA As Integer, nCO As Integer, nCT As Integer, nDE As Integer, nFL As Integer, nGA As Integer, nHI As Integer, nIA As Integer, nID As Integer, nIL As Integer, nIN As Integer, nKS As Integer, nKY As Integer, nLA As Integer, nMA As Integer, nMD As Integer, nME As Integer, nMI As Integer, nMN As Integer, nMO As Integer, nMS As Integer, nMT As Integer, nNC As Integer, nND As Integer, nNE As Integer, nNH As Integer, nNJ As Integer, nNM As Integer, nNV As Integer, nNY As Integer, nOH As Integer, nOK As Integer, nOR As Integer, nPA As Integer, nRI As Integer, nSC As Integer, nSD As Integer, nTN As Integer, nTX As Integer, nUT As Integer, nVA As Integer, nVT As Integer, nWA As Integer, nWI As Integer, nWV As Integer, nWY As Integer, nAll As Integer
    ''' <summary>
    ''' The thisYear and previousYear sets each hold ten band counters matched by suffix, 160 down
    ''' to 6, with no Other entry, so an Other band has no counterpart in either set.
    ''' </summary>
    Dim thisYear160 As Integer, thisYear80 As Integer, thisYear40 As Integer, thisYear30 As Integer, thisYear20 As Integer, thisYear17 As Integer, thisYear15 As Integer, thisYear12 As Integer, thisYear10 As Integer, thisYear6 As Integer
    Dim previousYear160 As Integer, previousYear80 As Integer, previousYear40 As Integer, previousYear30 As Integer, previousYear20 As Integer, previousYear17 As Integer, previousYear15 As Integer, previousYear12 As Integer, previousYear10 As Integer, previousYear6 As Integer
    Dim strLastYear As String
    Dim progressIndex As Integer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
