Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Math


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counters are laid out as eight mode blocks of twelve slots each. The slot order is 160, 80,
    ''' 40, 30, 20, 17, 15, 12, 10, 6, Others, Total, and every block below keeps that order. Adding
    ''' a band therefore means adding one field to each block of every group.
    ''' </summary>
    Dim num160CW As Integer
    ''' <summary>
    ''' Class-level Dim makes a field Private, so only Form1's own code, across all of its partial
    ''' declarations, can read or write these counters. Each Integer starts at zero when a Form1 is
    ''' constructed, and each form instance carries its own copy of the whole grid.
    ''' </summary>
    Dim num80CW As Integer
    ''' <summary>
    ''' Visual Basic checks integer arithmetic by default, so adding one to a counter that already
    ''' holds 2,147,483,647 throws OverflowException instead of wrapping round to a negative number.
    ''' </summary>
    Dim num40CW As Integer
    Dim num30CW As Integer
    Dim num20CW As Integer
    Dim num17CW As Integer
    Dim num15CW As Integer
    Dim num12CW As Integer
    Dim num10CW As Integer
    Dim num6CW As Integer
    ''' <summary>
    ''' Others is the eleventh slot of the block. In each grid built by InitializeComponent, the
    ''' column in the matching position after the leading Mode or award column is headed "+Band", so
    ''' this slot lines up under that header rather than one named Others.
    ''' </summary>
    Dim numOthersCW As Integer
    ''' <summary>
    ''' Total is a plain field like the band slots, and its declaration does not tie it to the
    ''' eleven before it, so code that changes a band slot must keep Total in step itself. For
    ''' example, raising num20CW from 4 to 5 leaves numTotalCW where it was unless that field is
    ''' raised too.
    ''' </summary>
    Dim numTotalCW As Integer

    ''' <summary>
    ''' The FT4 block mirrors the CW block slot for slot. The mode blocks that follow run FT8, PSK,
    ''' RTTY, SSB, Others, then All.
    ''' </summary>
    Dim num160FT4 As Integer
    ''' <summary>
    ''' Names read band first and mode second, so num80FT4 is the second slot of the FT4 block. The
    ''' same band number with a different mode suffix is a different cell in another block.
    ''' </summary>
    Dim num80FT4 As Integer
    Dim num40FT4 As Integer
    Dim num30FT4 As Integer
    Dim num20FT4 As Integer
    Dim num17FT4 As Integer
    Dim num15FT4 As Integer
    Dim num12FT4 As Integer
    Dim num10FT4 As Integer
    Dim num6FT4 As Integer
    Dim numOthersFT4 As Integer
    ''' <summary>
    ''' numTotalFT4 is the Total slot of FT4 alone. It is a separate field from numTotalAll and from
    ''' award fields with the same suffix, such as numDXCCTotalFT4.
    ''' </summary>
    Dim numTotalFT4 As Integer

    ''' <summary>
    ''' FT8 is the third mode block. Counting blocks and slots from zero, a cell's place among the
    ''' 96 contact counters is block × 12 + slot, so num160FT8 is 2 × 12 + 0 = 24 and numTotalFT8 is
    ''' 2 × 12 + 11 = 35.
    ''' </summary>
    Dim num160FT8 As Integer
    Dim num80FT8 As Integer
    Dim num40FT8 As Integer
    Dim num30FT8 As Integer
    Dim num20FT8 As Integer
    Dim num17FT8 As Integer
    Dim num15FT8 As Integer
    Dim num12FT8 As Integer
    Dim num10FT8 As Integer
    Dim num6FT8 As Integer
    Dim numOthersFT8 As Integer
    Dim numTotalFT8 As Integer

    ''' <summary>
    ''' PSK is block 3, so its slots run from place 36 to place 47 in that count. The String field
    ''' tempPSK, declared with the parse state further down, has no band suffix and is not one of
    ''' these cells.
    ''' </summary>
    Dim num160PSK As Integer
    Dim num80PSK As Integer
    Dim num40PSK As Integer
    Dim num30PSK As Integer
    Dim num20PSK As Integer
    Dim num17PSK As Integer
    Dim num15PSK As Integer
    Dim num12PSK As Integer
    Dim num10PSK As Integer
    Dim num6PSK As Integer
    Dim numOthersPSK As Integer
    Dim numTotalPSK As Integer

    ''' <summary>
    ''' RTTY is block 4, so num160RTTY sits at place 4 × 12 + 0 = 48 and numTotalRTTY at 59.
    ''' </summary>
    Dim num160RTTY As Integer
    Dim num80RTTY As Integer
    Dim num40RTTY As Integer
    Dim num30RTTY As Integer
    Dim num20RTTY As Integer
    Dim num17RTTY As Integer
    Dim num15RTTY As Integer
    Dim num12RTTY As Integer
    Dim num10RTTY As Integer
    Dim num6RTTY As Integer
    Dim numOthersRTTY As Integer
    Dim numTotalRTTY As Integer

    ''' <summary>
    ''' SSB is block 5 and covers places 60 through 71. It is the last named mode before the Others
    ''' and All blocks.
    ''' </summary>
    Dim num160SSB As Integer
    Dim num80SSB As Integer
    Dim num40SSB As Integer
    Dim num30SSB As Integer
    Dim num20SSB As Integer
    Dim num17SSB As Integer
    Dim num15SSB As Integer
    Dim num12SSB As Integer
    Dim num10SSB As Integer
    Dim num6SSB As Integer
    Dim numOthersSSB As Integer
    Dim numTotalSSB As Integer

    ''' <summary>
    ''' This is a mode block named Others. Its own band slot is also named Others, which gives the
    ''' field numOthersOthers.
    ''' </summary>
    Dim num160Others As Integer
    ''' <summary>
    ''' Because the mode word and the band word Others are spelled the same, read a name by
    ''' position: num80Others is the 80 slot of the Others mode, whereas numOthersCW is the Others
    ''' slot of CW. The later tempOthers is a lone String outside this grid.
    ''' </summary>
    Dim num80Others As Integer
    Dim num40Others As Integer
    Dim num30Others As Integer
    Dim num20Others As Integer
    Dim num17Others As Integer
    Dim num15Others As Integer
    Dim num12Others As Integer
    Dim num10Others As Integer
    Dim num6Others As Integer
    Dim numOthersOthers As Integer
    ''' <summary>
    ''' numTotalOthers is the Total slot of the Others mode block, at place 6 × 12 + 11 = 83. It is
    ''' a different field from numOthersAll, which is the Others slot of the All block.
    ''' </summary>
    Dim numTotalOthers As Integer

    ''' <summary>
    ''' The All block holds one counter per band slot, alongside the per-mode blocks rather than
    ''' inside any of them.
    ''' </summary>
    Dim num160All As Integer
    ''' <summary>
    ''' Nothing in these declarations makes an All field equal the sum of the same slot across the
    ''' mode blocks. If num80CW holds 3 and num80SSB holds 2, num80All still holds whatever was last
    ''' assigned to it.
    ''' </summary>
    Dim num80All As Integer
    Dim num40All As Integer
    Dim num30All As Integer
    Dim num20All As Integer
    Dim num17All As Integer
    Dim num15All As Integer
    Dim num12All As Integer
    Dim num10All As Integer
    Dim num6All As Integer
    Dim numOthersAll As Integer
    ''' <summary>
    ''' numTotalAll is the last of the 96 contact counters, at place 7 × 12 + 11 = 95. It is the one
    ''' cell where the All block and the Total slot meet.
    ''' </summary>
    Dim numTotalAll As Integer

    ''' <summary>
    ''' The DXCC counters use the same eight-by-twelve grid as the contact counters. A field here
    ''' and the contact field with the same band and mode suffix describe the same cell.
    ''' </summary>
    Dim numDXCC160CW As Integer
    ''' <summary>
    ''' Visual Basic identifiers are not case-sensitive, so a new field spelled numDXCCCFD80CW would
    ''' clash with numDXCCcfd80CW. A text search for numDXCC also finds every numDXCCcfd field, so
    ''' add the band digits that follow the prefix to narrow a search.
    ''' </summary>
    Dim numDXCC80CW As Integer
    Dim numDXCC40CW As Integer
    Dim numDXCC30CW As Integer
    Dim numDXCC20CW As Integer
    Dim numDXCC17CW As Integer
    Dim numDXCC15CW As Integer
    Dim numDXCC12CW As Integer
    Dim numDXCC10CW As Integer
    Dim numDXCC6CW As Integer
    Dim numDXCCOthersCW As Integer
    Dim numDXCCTotalCW As Integer

    ''' <summary>
    ''' numDXCC160FT4 and num160FT4 both sit at place 12 in their own groups, because both groups
    ''' declare blocks and slots in the same order.
    ''' </summary>
    Dim numDXCC160FT4 As Integer
    Dim numDXCC80FT4 As Integer
    Dim numDXCC40FT4 As Integer
    Dim numDXCC30FT4 As Integer
    Dim numDXCC20FT4 As Integer
    Dim numDXCC17FT4 As Integer
    Dim numDXCC15FT4 As Integer
    Dim numDXCC12FT4 As Integer
    Dim numDXCC10FT4 As Integer
    Dim numDXCC6FT4 As Integer
    Dim numDXCCOthersFT4 As Integer
    Dim numDXCCTotalFT4 As Integer

    ''' <summary>
    ''' Each award group starts at zero independently of the contact counters, so the value of
    ''' numDXCC160FT8 says nothing about num160FT8, and the reverse holds too.
    ''' </summary>
    Dim numDXCC160FT8 As Integer
    Dim numDXCC80FT8 As Integer
    Dim numDXCC40FT8 As Integer
    Dim numDXCC30FT8 As Integer
    Dim numDXCC20FT8 As Integer
    Dim numDXCC17FT8 As Integer
    Dim numDXCC15FT8 As Integer
    Dim numDXCC12FT8 As Integer
    Dim numDXCC10FT8 As Integer
    Dim numDXCC6FT8 As Integer
    Dim numDXCCOthersFT8 As Integer
    Dim numDXCCTotalFT8 As Integer

    ''' <summary>
    ''' numDXCC160PSK is place 36 of the DXCC group, the same place num160PSK holds among the
    ''' contact counters.
    ''' </summary>
    Dim numDXCC160PSK As Integer
    Dim numDXCC80PSK As Integer
    Dim numDXCC40PSK As Integer
    Dim numDXCC30PSK As Integer
    Dim numDXCC20PSK As Integer
    Dim numDXCC17PSK As Integer
    Dim numDXCC15PSK As Integer
    Dim numDXCC12PSK As Integer
    Dim numDXCC10PSK As Integer
    Dim numDXCC6PSK As Integer
    Dim numDXCCOthersPSK As Integer
    Dim numDXCCTotalPSK As Integer

    ''' <summary>
    ''' numDXCC160RTTY is place 48 of the DXCC group, matching num160RTTY.
    ''' </summary>
    Dim numDXCC160RTTY As Integer
    Dim numDXCC80RTTY As Integer
    Dim numDXCC40RTTY As Integer
    Dim numDXCC30RTTY As Integer
    Dim numDXCC20RTTY As Integer
    Dim numDXCC17RTTY As Integer
    Dim numDXCC15RTTY As Integer
    Dim numDXCC12RTTY As Integer
    Dim numDXCC10RTTY As Integer
    Dim numDXCC6RTTY As Integer
    Dim numDXCCOthersRTTY As Integer
    Dim numDXCCTotalRTTY As Integer

    ''' <summary>
    ''' The SSB block of the DXCC group covers places 60 to 71, matching the contact counters' SSB
    ''' block.
    ''' </summary>
    Dim numDXCC160SSB As Integer
    Dim numDXCC80SSB As Integer
    Dim numDXCC40SSB As Integer
    Dim numDXCC30SSB As Integer
    Dim numDXCC20SSB As Integer
    Dim numDXCC17SSB As Integer
    Dim numDXCC15SSB As Integer
    Dim numDXCC12SSB As Integer
    Dim numDXCC10SSB As Integer
    Dim numDXCC6SSB As Integer
    Dim numDXCCOthersSSB As Integer
    Dim numDXCCTotalSSB As Integer

    ''' <summary>
    ''' This is the Others mode block of DXCC, places 72 to 83, and numDXCCOthersOthers inside it is
    ''' place 6 × 12 + 10 = 82.
    ''' </summary>
    Dim numDXCC160Others As Integer
    Dim numDXCC80Others As Integer
    Dim numDXCC40Others As Integer
    Dim numDXCC30Others As Integer
    Dim numDXCC20Others As Integer
    Dim numDXCC17Others As Integer
    Dim numDXCC15Others As Integer
    Dim numDXCC12Others As Integer
    Dim numDXCC10Others As Integer
    Dim numDXCC6Others As Integer
    Dim numDXCCOthersOthers As Integer
    Dim numDXCCTotalOthers As Integer

    ''' <summary>
    ''' The All block of DXCC covers places 84 to 95, and numDXCCTotalAll at place 95 is the corner
    ''' cell of this group.
    ''' </summary>
    Dim numDXCC160All As Integer
    Dim numDXCC80All As Integer
    Dim numDXCC40All As Integer
    Dim numDXCC30All As Integer
    Dim numDXCC20All As Integer
    Dim numDXCC17All As Integer
    Dim numDXCC15All As Integer
    Dim numDXCC12All As Integer
    Dim numDXCC10All As Integer
    Dim numDXCC6All As Integer
    Dim numDXCCOthersAll As Integer
    Dim numDXCCTotalAll As Integer

    ''' <summary>
    ''' The cfd blocks mirror the DXCC blocks one to one. For example, numDXCCcfd20FT8 pairs with
    ''' numDXCC20FT8.
    ''' </summary>
    Dim numDXCCcfd160CW As Integer
    ''' <summary>
    ''' The cfd counters form their own Integer group beside the plain DXCC counters. A change meant
    ''' for both has to be written to each name, for example numDXCC80CW and numDXCCcfd80CW
    ''' separately, because updating one leaves the other as it was.
    ''' </summary>
    Dim numDXCCcfd80CW As Integer
    Dim numDXCCcfd40CW As Integer
    Dim numDXCCcfd30CW As Integer
    Dim numDXCCcfd20CW As Integer
    Dim numDXCCcfd17CW As Integer
    Dim numDXCCcfd15CW As Integer
    Dim numDXCCcfd12CW As Integer
    Dim numDXCCcfd10CW As Integer
    Dim numDXCCcfd6CW As Integer
    Dim numDXCCcfdOthersCW As Integer
    Dim numDXCCcfdTotalCW As Integer

    ''' <summary>
    ''' numDXCCcfd160FT4 is place 12 of the cfd group, matching numDXCC160FT4.
    ''' </summary>
    Dim numDXCCcfd160FT4 As Integer
    Dim numDXCCcfd80FT4 As Integer
    Dim numDXCCcfd40FT4 As Integer
    Dim numDXCCcfd30FT4 As Integer
    Dim numDXCCcfd20FT4 As Integer
    Dim numDXCCcfd17FT4 As Integer
    Dim numDXCCcfd15FT4 As Integer
    Dim numDXCCcfd12FT4 As Integer
    Dim numDXCCcfd10FT4 As Integer
    Dim numDXCCcfd6FT4 As Integer
    Dim numDXCCcfdOthersFT4 As Integer
    Dim numDXCCcfdTotalFT4 As Integer

    Dim numDXCCcfd160FT8 As Integer
    Dim numDXCCcfd80FT8 As Integer
    Dim numDXCCcfd40FT8 As Integer
    Dim numDXCCcfd30FT8 As Integer
    Dim numDXCCcfd20FT8 As Integer
    Dim numDXCCcfd17FT8 As Integer
    Dim numDXCCcfd15FT8 As Integer
    Dim numDXCCcfd12FT8 As Integer
    Dim numDXCCcfd10FT8 As Integer
    Dim numDXCCcfd6FT8 As Integer
    Dim numDXCCcfdOthersFT8 As Integer
    Dim numDXCCcfdTotalFT8 As Integer

    Dim numDXCCcfd160PSK As Integer
    Dim numDXCCcfd80PSK As Integer
    Dim numDXCCcfd40PSK As Integer
    Dim numDXCCcfd30PSK As Integer
    Dim numDXCCcfd20PSK As Integer
    Dim numDXCCcfd17PSK As Integer
    Dim numDXCCcfd15PSK As Integer
    Dim numDXCCcfd12PSK As Integer
    Dim numDXCCcfd10PSK As Integer
    Dim numDXCCcfd6PSK As Integer
    Dim numDXCCcfdOthersPSK As Integer
    Dim numDXCCcfdTotalPSK As Integer

    Dim numDXCCcfd160RTTY As Integer
    Dim numDXCCcfd80RTTY As Integer
    Dim numDXCCcfd40RTTY As Integer
    Dim numDXCCcfd30RTTY As Integer
    Dim numDXCCcfd20RTTY As Integer
    Dim numDXCCcfd17RTTY As Integer
    Dim numDXCCcfd15RTTY As Integer
    Dim numDXCCcfd12RTTY As Integer
    Dim numDXCCcfd10RTTY As Integer
    Dim numDXCCcfd6RTTY As Integer
    Dim numDXCCcfdOthersRTTY As Integer
    Dim numDXCCcfdTotalRTTY As Integer

    Dim numDXCCcfd160SSB As Integer
    Dim numDXCCcfd80SSB As Integer
    Dim numDXCCcfd40SSB As Integer
    Dim numDXCCcfd30SSB As Integer
    Dim numDXCCcfd20SSB As Integer
    Dim numDXCCcfd17SSB As Integer
    Dim numDXCCcfd15SSB As Integer
    Dim numDXCCcfd12SSB As Integer
    Dim numDXCCcfd10SSB As Integer
    Dim numDXCCcfd6SSB As Integer
    Dim numDXCCcfdOthersSSB As Integer
    Dim numDXCCcfdTotalSSB As Integer

    Dim numDXCCcfd160Others As Integer
    Dim numDXCCcfd80Others As Integer
    Dim numDXCCcfd40Others As Integer
    Dim numDXCCcfd30Others As Integer
    Dim numDXCCcfd20Others As Integer
    Dim numDXCCcfd17Others As Integer
    Dim numDXCCcfd15Others As Integer
    Dim numDXCCcfd12Others As Integer
    Dim numDXCCcfd10Others As Integer
    Dim numDXCCcfd6Others As Integer
    Dim numDXCCcfdOthersOthers As Integer
    Dim numDXCCcfdTotalOthers As Integer

    ''' <summary>
    ''' numDXCCcfdTotalAll, the last field of this block, is place 95 and closes the cfd counter
    ''' group.
    ''' </summary>
    Dim numDXCCcfd160All As Integer
    Dim numDXCCcfd80All As Integer
    Dim numDXCCcfd40All As Integer
    Dim numDXCCcfd30All As Integer
    Dim numDXCCcfd20All As Integer
    Dim numDXCCcfd17All As Integer
    Dim numDXCCcfd15All As Integer
    Dim numDXCCcfd12All As Integer
    Dim numDXCCcfd10All As Integer
    Dim numDXCCcfd6All As Integer
    Dim numDXCCcfdOthersAll As Integer
    Dim numDXCCcfdTotalAll As Integer

    ''' <summary>
    ''' The temp strings parallel the counter grid field for field. String fields start as Nothing,
    ''' not as an empty string. Concatenating Nothing yields an empty string, but calling a member
    ''' such as Length on it throws NullReferenceException.
    ''' </summary>
    Dim tempDXCC160CW As String
    ''' <summary>
    ''' Assigning to numDXCC80CW does not touch tempDXCC80CW. Each member of the pair keeps its own
    ''' value until something writes to it.
    ''' </summary>
    Dim tempDXCC80CW As String
    Dim tempDXCC40CW As String
    Dim tempDXCC30CW As String
    Dim tempDXCC20CW As String
    Dim tempDXCC17CW As String
    Dim tempDXCC15CW As String
    Dim tempDXCC12CW As String
    Dim tempDXCC10CW As String
    Dim tempDXCC6CW As String
    Dim tempDXCCOthersCW As String
    Dim tempDXCCTotalCW As String

    Dim tempDXCC160FT4 As String
    Dim tempDXCC80FT4 As String
    Dim tempDXCC40FT4 As String
    Dim tempDXCC30FT4 As String
    Dim tempDXCC20FT4 As String
    Dim tempDXCC17FT4 As String
    Dim tempDXCC15FT4 As String
    Dim tempDXCC12FT4 As String
    Dim tempDXCC10FT4 As String
    Dim tempDXCC6FT4 As String
    Dim tempDXCCOthersFT4 As String
    Dim tempDXCCTotalFT4 As String

    ''' <summary>
    ''' The string groups keep the same eight-by-twelve layout, so tempDXCC160FT8 is place 24 of its
    ''' group, paired with numDXCC160FT8.
    ''' </summary>
    Dim tempDXCC160FT8 As String
    Dim tempDXCC80FT8 As String
    Dim tempDXCC40FT8 As String
    Dim tempDXCC30FT8 As String
    Dim tempDXCC20FT8 As String
    Dim tempDXCC17FT8 As String
    Dim tempDXCC15FT8 As String
    Dim tempDXCC12FT8 As String
    Dim tempDXCC10FT8 As String
    Dim tempDXCC6FT8 As String
    Dim tempDXCCOthersFT8 As String
    Dim tempDXCCTotalFT8 As String

    Dim tempDXCC160PSK As String
    Dim tempDXCC80PSK As String
    Dim tempDXCC40PSK As String
    Dim tempDXCC30PSK As String
    Dim tempDXCC20PSK As String
    Dim tempDXCC17PSK As String
    Dim tempDXCC15PSK As String
    Dim tempDXCC12PSK As String
    Dim tempDXCC10PSK As String
    Dim tempDXCC6PSK As String
    Dim tempDXCCOthersPSK As String
    Dim tempDXCCTotalPSK As String

    Dim tempDXCC160RTTY As String
    Dim tempDXCC80RTTY As String
    Dim tempDXCC40RTTY As String
    Dim tempDXCC30RTTY As String
    Dim tempDXCC20RTTY As String
    Dim tempDXCC17RTTY As String
    Dim tempDXCC15RTTY As String
    Dim tempDXCC12RTTY As String
    Dim tempDXCC10RTTY As String
    Dim tempDXCC6RTTY As String
    Dim tempDXCCOthersRTTY As String
    Dim tempDXCCTotalRTTY As String

    Dim tempDXCC160SSB As String
    Dim tempDXCC80SSB As String
    Dim tempDXCC40SSB As String
    Dim tempDXCC30SSB As String
    Dim tempDXCC20SSB As String
    Dim tempDXCC17SSB As String
    Dim tempDXCC15SSB As String
    Dim tempDXCC12SSB As String
    Dim tempDXCC10SSB As String
    Dim tempDXCC6SSB As String
    Dim tempDXCCOthersSSB As String
    Dim tempDXCCTotalSSB As String

    Dim tempDXCC160Others As String
    Dim tempDXCC80Others As String
    Dim tempDXCC40Others As String
    Dim tempDXCC30Others As String
    Dim tempDXCC20Others As String
    Dim tempDXCC17Others As String
    Dim tempDXCC15Others As String
    Dim tempDXCC12Others As String
    Dim tempDXCC10Others As String
    Dim tempDXCC6Others As String
    Dim tempDXCCOthersOthers As String
    Dim tempDXCCTotalOthers As String

    ''' <summary>
    ''' The DXCC All strings are places 84 to 95 of this string group, and tempDXCCTotalAll is the
    ''' last of them.
    ''' </summary>
    Dim tempDXCC160All As String
    Dim tempDXCC80All As String
    Dim tempDXCC40All As String
    Dim tempDXCC30All As String
    Dim tempDXCC20All As String
    Dim tempDXCC17All As String
    Dim tempDXCC15All As String
    Dim tempDXCC12All As String
    Dim tempDXCC10All As String
    Dim tempDXCC6All As String
    Dim tempDXCCOthersAll As String
    Dim tempDXCCTotalAll As String

    ''' <summary>
    ''' These cfd strings pair one to one with the numDXCCcfd counters, in the same slot order.
    ''' </summary>
    Dim tempDXCCcfd160CW As String
    ''' <summary>
    ''' tempDXCCcfd80CW differs from tempDXCC80CW only by the cfd infix, so a find-and-replace over
    ''' the text tempDXCC also changes every cfd string.
    ''' </summary>
    Dim tempDXCCcfd80CW As String
    Dim tempDXCCcfd40CW As String
    Dim tempDXCCcfd30CW As String
    Dim tempDXCCcfd20CW As String
    Dim tempDXCCcfd17CW As String
    Dim tempDXCCcfd15CW As String
    Dim tempDXCCcfd12CW As String
    Dim tempDXCCcfd10CW As String
    Dim tempDXCCcfd6CW As String
    Dim tempDXCCcfdOthersCW As String
    Dim tempDXCCcfdTotalCW As String

    Dim tempDXCCcfd160FT4 As String
    Dim tempDXCCcfd80FT4 As String
    Dim tempDXCCcfd40FT4 As String
    Dim tempDXCCcfd30FT4 As String
    Dim tempDXCCcfd20FT4 As String
    Dim tempDXCCcfd17FT4 As String
    Dim tempDXCCcfd15FT4 As String
    Dim tempDXCCcfd12FT4 As String
    Dim tempDXCCcfd10FT4 As String
    Dim tempDXCCcfd6FT4 As String
    Dim tempDXCCcfdOthersFT4 As String
    Dim tempDXCCcfdTotalFT4 As String

    Dim tempDXCCcfd160FT8 As String
    Dim tempDXCCcfd80FT8 As String
    Dim tempDXCCcfd40FT8 As String
    Dim tempDXCCcfd30FT8 As String
    Dim tempDXCCcfd20FT8 As String
    Dim tempDXCCcfd17FT8 As String
    Dim tempDXCCcfd15FT8 As String
    Dim tempDXCCcfd12FT8 As String
    Dim tempDXCCcfd10FT8 As String
    Dim tempDXCCcfd6FT8 As String
    Dim tempDXCCcfdOthersFT8 As String
    Dim tempDXCCcfdTotalFT8 As String

    Dim tempDXCCcfd160PSK As String
    Dim tempDXCCcfd80PSK As String
    Dim tempDXCCcfd40PSK As String
    Dim tempDXCCcfd30PSK As String
    Dim tempDXCCcfd20PSK As String
    Dim tempDXCCcfd17PSK As String
    Dim tempDXCCcfd15PSK As String
    Dim tempDXCCcfd12PSK As String
    Dim tempDXCCcfd10PSK As String
    Dim tempDXCCcfd6PSK As String
    Dim tempDXCCcfdOthersPSK As String
    Dim tempDXCCcfdTotalPSK As String

    Dim tempDXCCcfd160RTTY As String
    Dim tempDXCCcfd80RTTY As String
    Dim tempDXCCcfd40RTTY As String
    Dim tempDXCCcfd30RTTY As String
    Dim tempDXCCcfd20RTTY As String
    Dim tempDXCCcfd17RTTY As String
    Dim tempDXCCcfd15RTTY As String
    Dim tempDXCCcfd12RTTY As String
    Dim tempDXCCcfd10RTTY As String
    Dim tempDXCCcfd6RTTY As String
    Dim tempDXCCcfdOthersRTTY As String
    Dim tempDXCCcfdTotalRTTY As String

    Dim tempDXCCcfd160SSB As String
    Dim tempDXCCcfd80SSB As String
    Dim tempDXCCcfd40SSB As String
    Dim tempDXCCcfd30SSB As String
    Dim tempDXCCcfd20SSB As String
    Dim tempDXCCcfd17SSB As String
    Dim tempDXCCcfd15SSB As String
    Dim tempDXCCcfd12SSB As String
    Dim tempDXCCcfd10SSB As String
    Dim tempDXCCcfd6SSB As String
    Dim tempDXCCcfdOthersSSB As String
    Dim tempDXCCcfdTotalSSB As String

    Dim tempDXCCcfd160Others As String
    Dim tempDXCCcfd80Others As String
    Dim tempDXCCcfd40Others As String
    Dim tempDXCCcfd30Others As String
    Dim tempDXCCcfd20Others As String
    Dim tempDXCCcfd17Others As String
    Dim tempDXCCcfd15Others As String
    Dim tempDXCCcfd12Others As String
    Dim tempDXCCcfd10Others As String
    Dim tempDXCCcfd6Others As String
    Dim tempDXCCcfdOthersOthers As String
    Dim tempDXCCcfdTotalOthers As String

    ''' <summary>
    ''' tempDXCCcfdTotalAll, at place 95, is the final DXCC field before the parse state.
    ''' </summary>
    Dim tempDXCCcfd160All As String
    Dim tempDXCCcfd80All As String
    Dim tempDXCCcfd40All As String
    Dim tempDXCCcfd30All As String
    Dim tempDXCCcfd20All As String
    Dim tempDXCCcfd17All As String
    Dim tempDXCCcfd15All As String
    Dim tempDXCCcfd12All As String
    Dim tempDXCCcfd10All As String
    Dim tempDXCCcfd6All As String
    Dim tempDXCCcfdOthersAll As String
    Dim tempDXCCcfdTotalAll As String

    ''' <summary>
    ''' This is parse state held at form level rather than in locals. Any method that reads these
    ''' fields sees whatever the previous call left in them, so each use must assign a field before
    ''' reading it.
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' FileADIF and FileTitle are form fields, separate from the settings properties of the same
    ''' names that TextBox1 and TextBox2 bind to. Writing one of these fields changes neither the
    ''' setting nor the text box, and editing a text box leaves these fields unchanged.
    ''' </summary>
    Dim FileADIF As String
    Dim FileTitle As String
    ''' <summary>
    ''' strTemp and strTemp2 are scratch strings shared by every method of the form. A value placed
    ''' here lasts until the next assignment, so two routines that use them in turn overwrite each
    ''' other's result.
    ''' </summary>
    Dim strTemp As String
    Dim strTemp2 As String
    Dim strLine As String
    ''' <summary>
    ''' Each logbook field has a pos, len and str triple: an Integer position, an Integer length and
    ''' the extracted String. The same pattern repeats for band, mode, submode, DXCC, WAZ, WAS and
    ''' WAC. A new field should follow the triple shape so it matches its neighbours.
    ''' </summary>
    Dim posCall As Integer
    ''' <summary>
    ''' The three members of a triple are set by separate assignments, so between those assignments
    ''' they can disagree. For example, once posCall is set for new text, lenCall and strCall still
    ''' hold their previous values until they are written too.
    ''' </summary>
    Dim lenCall As Integer
    Dim strCall As String
    Dim posBand As Integer
    Dim lenBand As Integer
    Dim strBand As String
    Dim posMode As Integer
    Dim lenMode As Integer
    Dim strMode As String
    Dim posSubmode As Integer
    Dim lenSubmode As Integer
    Dim strSubmode As String
    Dim posDXCC As Integer
    Dim lenDXCC As Integer
    Dim strDXCC As String
    Dim posWAZ As Integer
    Dim lenWAZ As Integer
    Dim strWAZ As String
    Dim posWAS As Integer
    Dim lenWAS As Integer
    Dim strWAS As String
    Dim posWAC As Integer
    Dim lenWAC As Integer
    Dim strWAC As String
    ''' <summary>
    ''' tempPSK and tempOthers are lone Strings with no band suffix and sit outside every grid. Like
    ''' the other String fields, they start as Nothing.
    ''' </summary>
    Dim tempPSK As String
    Dim tempOthers As String

    ''' <summary>
    ''' strInfo, strYear and tempYear are Strings, and posYear is an Integer. posYear follows the
    ''' pos naming of the triples but has no len field beside it.
    ''' </summary>
    Dim strInfo As String
    Dim posYear As Integer
    Dim strYear As String
    Dim tempYear As String
    ''' <summary>
    ''' This is a Long, while every per-cell counter is an Integer. Converting a value above
    ''' 2,147,483,647 back into an Integer throws OverflowException under default checked
    ''' conversion.
    ''' </summary>
    Dim _recordCount As Long
    ''' <summary>
    ''' The QSL and LOTW positions are Integers that start at zero, like the other pos fields.
    ''' </summary>
    Dim posQSL As Integer
    Dim posLOTW As Integer
    ''' <summary>
    ''' These year strings start as Nothing, the same as the other String fields, until something
    ''' assigns them.
    ''' </summary>
    Dim strThisYear As String
    ''' <summary>
    ''' selectedYear is text, not a number, so comparing it with another year string matches only
    ''' identical text. A trailing space is enough to make two otherwise equal values differ.
    ''' </summary>
    Dim selectedYear As String
    ''' <summary>
    ''' strTitle is a separate field from both the FileTitle field and the FileTitle setting, and
    ''' each of the three keeps its own value.
    ''' </summary>
    Dim strTitle As String

    ''' <summary>
    ''' The WAZ groups repeat the DXCC layout exactly: counters, cfd counters, strings, and cfd
    ''' strings, each eight blocks of twelve. Each award therefore has 4 × 8 × 12 = 384 fields.
    ''' </summary>
    Dim numWAZ160CW As Integer
    ''' <summary>
    ''' numWAZ80CW is place 1 of the WAZ counter group, the same place numDXCC80CW holds in its
    ''' group. The two start at zero independently.
    ''' </summary>
    Dim numWAZ80CW As Integer
    Dim numWAZ40CW As Integer
    Dim numWAZ30CW As Integer
    Dim numWAZ20CW As Integer
    Dim numWAZ17CW As Integer
    Dim numWAZ15CW As Integer
    Dim numWAZ12CW As Integer
    Dim numWAZ10CW As Integer
    Dim numWAZ6CW As Integer
    Dim numWAZOthersCW As Integer
    Dim numWAZTotalCW As Integer

    ''' <summary>
    ''' numWAZ160FT4 is place 12 of the WAZ counter group.
    ''' </summary>
    Dim numWAZ160FT4 As Integer
    Dim numWAZ80FT4 As Integer
    Dim numWAZ40FT4 As Integer
    Dim numWAZ30FT4 As Integer
    Dim numWAZ20FT4 As Integer
    Dim numWAZ17FT4 As Integer
    Dim numWAZ15FT4 As Integer
    Dim numWAZ12FT4 As Integer
    Dim numWAZ10FT4 As Integer
    Dim numWAZ6FT4 As Integer
    Dim numWAZOthersFT4 As Integer
    Dim numWAZTotalFT4 As Integer

    Dim numWAZ160FT8 As Integer
    Dim numWAZ80FT8 As Integer
    Dim numWAZ40FT8 As Integer
    Dim numWAZ30FT8 As Integer
    Dim numWAZ20FT8 As Integer
    Dim numWAZ17FT8 As Integer
    Dim numWAZ15FT8 As Integer
    Dim numWAZ12FT8 As Integer
    Dim numWAZ10FT8 As Integer
    Dim numWAZ6FT8 As Integer
    Dim numWAZOthersFT8 As Integer
    Dim numWAZTotalFT8 As Integer

    Dim numWAZ160PSK As Integer
    Dim numWAZ80PSK As Integer
    Dim numWAZ40PSK As Integer
    Dim numWAZ30PSK As Integer
    Dim numWAZ20PSK As Integer
    Dim numWAZ17PSK As Integer
    Dim numWAZ15PSK As Integer
    Dim numWAZ12PSK As Integer
    Dim numWAZ10PSK As Integer
    Dim numWAZ6PSK As Integer
    Dim numWAZOthersPSK As Integer
    Dim numWAZTotalPSK As Integer

    Dim numWAZ160RTTY As Integer
    Dim numWAZ80RTTY As Integer
    Dim numWAZ40RTTY As Integer
    Dim numWAZ30RTTY As Integer
    Dim numWAZ20RTTY As Integer
    Dim numWAZ17RTTY As Integer
    Dim numWAZ15RTTY As Integer
    Dim numWAZ12RTTY As Integer
    Dim numWAZ10RTTY As Integer
    Dim numWAZ6RTTY As Integer
    Dim numWAZOthersRTTY As Integer
    Dim numWAZTotalRTTY As Integer

    Dim numWAZ160SSB As Integer
    Dim numWAZ80SSB As Integer
    Dim numWAZ40SSB As Integer
    Dim numWAZ30SSB As Integer
    Dim numWAZ20SSB As Integer
    Dim numWAZ17SSB As Integer
    Dim numWAZ15SSB As Integer
    Dim numWAZ12SSB As Integer
    Dim numWAZ10SSB As Integer
    Dim numWAZ6SSB As Integer
    Dim numWAZOthersSSB As Integer
    Dim numWAZTotalSSB As Integer

    Dim numWAZ160Others As Integer
    Dim numWAZ80Others As Integer
    Dim numWAZ40Others As Integer
    Dim numWAZ30Others As Integer
    Dim numWAZ20Others As Integer
    Dim numWAZ17Others As Integer
    Dim numWAZ15Others As Integer
    Dim numWAZ12Others As Integer
    Dim numWAZ10Others As Integer
    Dim numWAZ6Others As Integer
    Dim numWAZOthersOthers As Integer
    Dim numWAZTotalOthers As Integer

    ''' <summary>
    ''' The WAZ All block covers places 84 to 95, so numWAZTotalAll is the group's corner cell.
    ''' </summary>
    Dim numWAZ160All As Integer
    Dim numWAZ80All As Integer
    Dim numWAZ40All As Integer
    Dim numWAZ30All As Integer
    Dim numWAZ20All As Integer
    Dim numWAZ17All As Integer
    Dim numWAZ15All As Integer
    Dim numWAZ12All As Integer
    Dim numWAZ10All As Integer
    Dim numWAZ6All As Integer
    Dim numWAZOthersAll As Integer
    Dim numWAZTotalAll As Integer

    ''' <summary>
    ''' The WAZ cfd counters pair one to one with the WAZ counters above, in the same band and mode
    ''' order.
    ''' </summary>
    Dim numWAZcfd160CW As Integer
    ''' <summary>
    ''' numWAZcfd80CW and numWAZ80CW are two separate fields, so clearing one leaves the other
    ''' unchanged.
    ''' </summary>
    Dim numWAZcfd80CW As Integer
    Dim numWAZcfd40CW As Integer
    Dim numWAZcfd30CW As Integer
    Dim numWAZcfd20CW As Integer
    Dim numWAZcfd17CW As Integer
    Dim numWAZcfd15CW As Integer
    Dim numWAZcfd12CW As Integer
    Dim numWAZcfd10CW As Integer
    Dim numWAZcfd6CW As Integer
    Dim numWAZcfdOthersCW As Integer
    Dim numWAZcfdTotalCW As Integer

    Dim numWAZcfd160FT4 As Integer
    Dim numWAZcfd80FT4 As Integer
    Dim numWAZcfd40FT4 As Integer
    Dim numWAZcfd30FT4 As Integer
    Dim numWAZcfd20FT4 As Integer
    Dim numWAZcfd17FT4 As Integer
    Dim numWAZcfd15FT4 As Integer
    Dim numWAZcfd12FT4 As Integer
    Dim numWAZcfd10FT4 As Integer
    Dim numWAZcfd6FT4 As Integer
    Dim numWAZcfdOthersFT4 As Integer
    Dim numWAZcfdTotalFT4 As Integer

    Dim numWAZcfd160FT8 As Integer
    Dim numWAZcfd80FT8 As Integer
    Dim numWAZcfd40FT8 As Integer
    Dim numWAZcfd30FT8 As Integer
    Dim numWAZcfd20FT8 As Integer
    Dim numWAZcfd17FT8 As Integer
    Dim numWAZcfd15FT8 As Integer
    Dim numWAZcfd12FT8 As Integer
    Dim numWAZcfd10FT8 As Integer
    Dim numWAZcfd6FT8 As Integer
    Dim numWAZcfdOthersFT8 As Integer
    Dim numWAZcfdTotalFT8 As Integer

    Dim numWAZcfd160PSK As Integer
    Dim numWAZcfd80PSK As Integer
    Dim numWAZcfd40PSK As Integer
    Dim numWAZcfd30PSK As Integer
    Dim numWAZcfd20PSK As Integer
    Dim numWAZcfd17PSK As Integer
    Dim numWAZcfd15PSK As Integer
    Dim numWAZcfd12PSK As Integer
    Dim numWAZcfd10PSK As Integer
    Dim numWAZcfd6PSK As Integer
    Dim numWAZcfdOthersPSK As Integer
    Dim numWAZcfdTotalPSK As Integer

    Dim numWAZcfd160RTTY As Integer
    Dim numWAZcfd80RTTY As Integer
    Dim numWAZcfd40RTTY As Integer
    Dim numWAZcfd30RTTY As Integer
    Dim numWAZcfd20RTTY As Integer
    Dim numWAZcfd17RTTY As Integer
    Dim numWAZcfd15RTTY As Integer
    Dim numWAZcfd12RTTY As Integer
    Dim numWAZcfd10RTTY As Integer
    Dim numWAZcfd6RTTY As Integer
    Dim numWAZcfdOthersRTTY As Integer
    Dim numWAZcfdTotalRTTY As Integer

    Dim numWAZcfd160SSB As Integer
    Dim numWAZcfd80SSB As Integer
    Dim numWAZcfd40SSB As Integer
    Dim numWAZcfd30SSB As Integer
    Dim numWAZcfd20SSB As Integer
    Dim numWAZcfd17SSB As Integer
    Dim numWAZcfd15SSB As Integer
    Dim numWAZcfd12SSB As Integer
    Dim numWAZcfd10SSB As Integer
    Dim numWAZcfd6SSB As Integer
    Dim numWAZcfdOthersSSB As Integer
    Dim numWAZcfdTotalSSB As Integer

    Dim numWAZcfd160Others As Integer
    Dim numWAZcfd80Others As Integer
    Dim numWAZcfd40Others As Integer
    Dim numWAZcfd30Others As Integer
    Dim numWAZcfd20Others As Integer
    Dim numWAZcfd17Others As Integer
    Dim numWAZcfd15Others As Integer
    Dim numWAZcfd12Others As Integer
    Dim numWAZcfd10Others As Integer
    Dim numWAZcfd6Others As Integer
    Dim numWAZcfdOthersOthers As Integer
    Dim numWAZcfdTotalOthers As Integer

    Dim numWAZcfd160All As Integer
    Dim numWAZcfd80All As Integer
    Dim numWAZcfd40All As Integer
    Dim numWAZcfd30All As Integer
    Dim numWAZcfd20All As Integer
    Dim numWAZcfd17All As Integer
    Dim numWAZcfd15All As Integer
    Dim numWAZcfd12All As Integer
    Dim numWAZcfd10All As Integer
    Dim numWAZcfd6All As Integer
    Dim numWAZcfdOthersAll As Integer
    Dim numWAZcfdTotalAll As Integer

    ''' <summary>
    ''' The WAZ strings parallel numWAZ, with the same suffix for the same cell.
    ''' </summary>
    Dim tempWAZ160CW As String
    ''' <summary>
    ''' The counter for this string is numWAZ80CW. The string starts as Nothing and keeps its own
    ''' value until assigned, whatever the counter holds.
    ''' </summary>
    Dim tempWAZ80CW As String
    Dim tempWAZ40CW As String
    Dim tempWAZ30CW As String
    Dim tempWAZ20CW As String
    Dim tempWAZ17CW As String
    Dim tempWAZ15CW As String
    Dim tempWAZ12CW As String
    Dim tempWAZ10CW As String
    Dim tempWAZ6CW As String
    Dim tempWAZOthersCW As String
    Dim tempWAZTotalCW As String

    Dim tempWAZ160FT4 As String
    Dim tempWAZ80FT4 As String
    Dim tempWAZ40FT4 As String
    Dim tempWAZ30FT4 As String
    Dim tempWAZ20FT4 As String
    Dim tempWAZ17FT4 As String
    Dim tempWAZ15FT4 As String
    Dim tempWAZ12FT4 As String
    Dim tempWAZ10FT4 As String
    Dim tempWAZ6FT4 As String
    Dim tempWAZOthersFT4 As String
    Dim tempWAZTotalFT4 As String

    Dim tempWAZ160FT8 As String
    Dim tempWAZ80FT8 As String
    Dim tempWAZ40FT8 As String
    Dim tempWAZ30FT8 As String
    Dim tempWAZ20FT8 As String
    Dim tempWAZ17FT8 As String
    Dim tempWAZ15FT8 As String
    Dim tempWAZ12FT8 As String
    Dim tempWAZ10FT8 As String
    Dim tempWAZ6FT8 As String
    Dim tempWAZOthersFT8 As String
    Dim tempWAZTotalFT8 As String

    Dim tempWAZ160PSK As String
    Dim tempWAZ80PSK As String
    Dim tempWAZ40PSK As String
    Dim tempWAZ30PSK As String
    Dim tempWAZ20PSK As String
    Dim tempWAZ17PSK As String
    Dim tempWAZ15PSK As String
    Dim tempWAZ12PSK As String
    Dim tempWAZ10PSK As String
    Dim tempWAZ6PSK As String
    Dim tempWAZOthersPSK As String
    Dim tempWAZTotalPSK As String

    Dim tempWAZ160RTTY As String
    Dim tempWAZ80RTTY As String
    Dim tempWAZ40RTTY As String
    Dim tempWAZ30RTTY As String
    Dim tempWAZ20RTTY As String
    Dim tempWAZ17RTTY As String
    Dim tempWAZ15RTTY As String
    Dim tempWAZ12RTTY As String
    Dim tempWAZ10RTTY As String
    Dim tempWAZ6RTTY As String
    Dim tempWAZOthersRTTY As String
    Dim tempWAZTotalRTTY As String

    Dim tempWAZ160SSB As String
    Dim tempWAZ80SSB As String
    Dim tempWAZ40SSB As String
    Dim tempWAZ30SSB As String
    Dim tempWAZ20SSB As String
    Dim tempWAZ17SSB As String
    Dim tempWAZ15SSB As String
    Dim tempWAZ12SSB As String
    Dim tempWAZ10SSB As String
    Dim tempWAZ6SSB As String
    Dim tempWAZOthersSSB As String
    Dim tempWAZTotalSSB As String

    Dim tempWAZ160Others As String
    Dim tempWAZ80Others As String
    Dim tempWAZ40Others As String
    Dim tempWAZ30Others As String
    Dim tempWAZ20Others As String
    Dim tempWAZ17Others As String
    Dim tempWAZ15Others As String
    Dim tempWAZ12Others As String
    Dim tempWAZ10Others As String
    Dim tempWAZ6Others As String
    Dim tempWAZOthersOthers As String
    Dim tempWAZTotalOthers As String

    Dim tempWAZ160All As String
    Dim tempWAZ80All As String
    Dim tempWAZ40All As String
    Dim tempWAZ30All As String
    Dim tempWAZ20All As String
    Dim tempWAZ17All As String
    Dim tempWAZ15All As String
    Dim tempWAZ12All As String
    Dim tempWAZ10All As String
    Dim tempWAZ6All As String
    Dim tempWAZOthersAll As String
    Dim tempWAZTotalAll As String

    ''' <summary>
    ''' The WAZ cfd strings parallel numWAZcfd, slot for slot.
    ''' </summary>
    Dim tempWAZcfd160CW As String
    ''' <summary>
    ''' tempWAZcfd80CW pairs with numWAZcfd80CW. A text search for tempWAZ also matches every
    ''' tempWAZcfd field.
    ''' </summary>
    Dim tempWAZcfd80CW As String
    Dim tempWAZcfd40CW As String
    Dim tempWAZcfd30CW As String
    Dim tempWAZcfd20CW As String
    Dim tempWAZcfd17CW As String
    Dim tempWAZcfd15CW As String
    Dim tempWAZcfd12CW As String
    Dim tempWAZcfd10CW As String
    Dim tempWAZcfd6CW As String
    Dim tempWAZcfdOthersCW As String
    Dim tempWAZcfdTotalCW As String

    Dim tempWAZcfd160FT4 As String
    Dim tempWAZcfd80FT4 As String
    Dim tempWAZcfd40FT4 As String
    Dim tempWAZcfd30FT4 As String
    Dim tempWAZcfd20FT4 As String
    Dim tempWAZcfd17FT4 As String
    Dim tempWAZcfd15FT4 As String
    Dim tempWAZcfd12FT4 As String
    Dim tempWAZcfd10FT4 As String
    Dim tempWAZcfd6FT4 As String
    Dim tempWAZcfdOthersFT4 As String
    Dim tempWAZcfdTotalFT4 As String

    Dim tempWAZcfd160FT8 As String
    Dim tempWAZcfd80FT8 As String
    Dim tempWAZcfd40FT8 As String
    Dim tempWAZcfd30FT8 As String
    Dim tempWAZcfd20FT8 As String
    Dim tempWAZcfd17FT8 As String
    Dim tempWAZcfd15FT8 As String
    Dim tempWAZcfd12FT8 As String
    Dim tempWAZcfd10FT8 As String
    Dim tempWAZcfd6FT8 As String
    Dim tempWAZcfdOthersFT8 As String
    Dim tempWAZcfdTotalFT8 As String

    Dim tempWAZcfd160PSK As String
    Dim tempWAZcfd80PSK As String
    Dim tempWAZcfd40PSK As String
    Dim tempWAZcfd30PSK As String
    Dim tempWAZcfd20PSK As String
    Dim tempWAZcfd17PSK As String
    Dim tempWAZcfd15PSK As String
    Dim tempWAZcfd12PSK As String
    Dim tempWAZcfd10PSK As String
    Dim tempWAZcfd6PSK As String
    Dim tempWAZcfdOthersPSK As String
    Dim tempWAZcfdTotalPSK As String

    Dim tempWAZcfd160RTTY As String
    Dim tempWAZcfd80RTTY As String
    Dim tempWAZcfd40RTTY As String
    Dim tempWAZcfd30RTTY As String
    Dim tempWAZcfd20RTTY As String
    Dim tempWAZcfd17RTTY As String
    Dim tempWAZcfd15RTTY As String
    Dim tempWAZcfd12RTTY As String
    Dim tempWAZcfd10RTTY As String
    Dim tempWAZcfd6RTTY As String
    Dim tempWAZcfdOthersRTTY As String
    Dim tempWAZcfdTotalRTTY As String

    Dim tempWAZcfd160SSB As String
    Dim tempWAZcfd80SSB As String
    Dim tempWAZcfd40SSB As String
    Dim tempWAZcfd30SSB As String
    Dim tempWAZcfd20SSB As String
    Dim tempWAZcfd17SSB As String
    Dim tempWAZcfd15SSB As String
    Dim tempWAZcfd12SSB As String
    Dim tempWAZcfd10SSB As String
    Dim tempWAZcfd6SSB As String
    Dim tempWAZcfdOthersSSB As String
    Dim tempWAZcfdTotalSSB As String

    Dim tempWAZcfd160Others As String
    Dim tempWAZcfd80Others As String
    Dim tempWAZcfd40Others As String
    Dim tempWAZcfd30Others As String
    Dim tempWAZcfd20Others As String
    Dim tempWAZcfd17Others As String
    Dim tempWAZcfd15Others As String
    Dim tempWAZcfd12Others As String
    Dim tempWAZcfd10Others As String
    Dim tempWAZcfd6Others As String
    Dim tempWAZcfdOthersOthers As String
    Dim tempWAZcfdTotalOthers As String

    Dim tempWAZcfd160All As String
    Dim tempWAZcfd80All As String
    Dim tempWAZcfd40All As String
    Dim tempWAZcfd30All As String
    Dim tempWAZcfd20All As String
    Dim tempWAZcfd17All As String
    Dim tempWAZcfd15All As String
    Dim tempWAZcfd12All As String
    Dim tempWAZcfd10All As String
    Dim tempWAZcfd6All As String
    Dim tempWAZcfdOthersAll As String
    Dim tempWAZcfdTotalAll As String

    ''' <summary>
    ''' The WAS groups use the same 384-field layout as DXCC and WAZ. Together with the 96 contact
    ''' counters, that gives 96 + 3 × 384 = 1248 per-cell fields. A new mode adds 12 fields to every
    ''' one of the 13 groups, which is 156 fields in all.
    ''' </summary>
    Dim numWAS160CW As Integer
    ''' <summary>
    ''' The WAS groups come after DXCC and WAZ in declaration order but number their places the same
    ''' way, so numWAS80CW is place 1 of its group.
    ''' </summary>
    Dim numWAS80CW As Integer
    Dim numWAS40CW As Integer
    Dim numWAS30CW As Integer
    Dim numWAS20CW As Integer
    Dim numWAS17CW As Integer
    Dim numWAS15CW As Integer
    Dim numWAS12CW As Integer
    Dim numWAS10CW As Integer
    Dim numWAS6CW As Integer
    Dim numWASOthersCW As Integer
    Dim numWASTotalCW As Integer

    Dim numWAS160FT4 As Integer
    Dim numWAS80FT4 As Integer
    Dim numWAS40FT4 As Integer
    Dim numWAS30FT4 As Integer
    Dim numWAS20FT4 As Integer
    Dim numWAS17FT4 As Integer
    Dim numWAS15FT4 As Integer
    Dim numWAS12FT4 As Integer
    Dim numWAS10FT4 As Integer
    Dim numWAS6FT4 As Integer
    Dim numWASOthersFT4 As Integer
    Dim numWASTotalFT4 As Integer

    Dim numWAS160FT8 As Integer
    Dim numWAS80FT8 As Integer
    Dim numWAS40FT8 As Integer
    Dim numWAS30FT8 As Integer
    Dim numWAS20FT8 As Integer
    Dim numWAS17FT8 As Integer
    Dim numWAS15FT8 As Integer
    Dim numWAS12FT8 As Integer
    Dim numWAS10FT8 As Integer
    Dim numWAS6FT8 As Integer
    Dim numWASOthersFT8 As Integer
    Dim numWASTotalFT8 As Integer

    Dim numWAS160PSK As Integer
    Dim numWAS80PSK As Integer
    Dim numWAS40PSK As Integer
    Dim numWAS30PSK As Integer
    Dim numWAS20PSK As Integer
    Dim numWAS17PSK As Integer
    Dim numWAS15PSK As Integer
    Dim numWAS12PSK As Integer
    Dim numWAS10PSK As Integer
    Dim numWAS6PSK As Integer
    Dim numWASOthersPSK As Integer
    Dim numWASTotalPSK As Integer

    Dim numWAS160RTTY As Integer
    Dim numWAS80RTTY As Integer
    Dim numWAS40RTTY As Integer
    Dim numWAS30RTTY As Integer
    Dim numWAS20RTTY As Integer
    Dim numWAS17RTTY As Integer
    Dim numWAS15RTTY As Integer
    Dim numWAS12RTTY As Integer
    Dim numWAS10RTTY As Integer
    Dim numWAS6RTTY As Integer
    Dim numWASOthersRTTY As Integer
    Dim numWASTotalRTTY As Integer

    Dim numWAS160SSB As Integer
    Dim numWAS80SSB As Integer
    Dim numWAS40SSB As Integer
    Dim numWAS30SSB As Integer
    Dim numWAS20SSB As Integer
    Dim numWAS17SSB As Integer
    Dim numWAS15SSB As Integer
    Dim numWAS12SSB As Integer
    Dim numWAS10SSB As Integer
    Dim numWAS6SSB As Integer
    Dim numWASOthersSSB As Integer
    Dim numWASTotalSSB As Integer

    Dim numWAS160Others As Integer
    Dim numWAS80Others As Integer
    Dim numWAS40Others As Integer
    Dim numWAS30Others As Integer
    Dim numWAS20Others As Integer
    Dim numWAS17Others As Integer
    Dim numWAS15Others As Integer
    Dim numWAS12Others As Integer
    Dim numWAS10Others As Integer
    Dim numWAS6Others As Integer
    Dim numWASOthersOthers As Integer
    Dim numWASTotalOthers As Integer

    ''' <summary>
    ''' The WAS All block covers places 84 to 95, and numWASTotalAll is its corner cell.
    ''' </summary>
    Dim numWAS160All As Integer
    Dim numWAS80All As Integer
    Dim numWAS40All As Integer
    Dim numWAS30All As Integer
    Dim numWAS20All As Integer
    Dim numWAS17All As Integer
    Dim numWAS15All As Integer
    Dim numWAS12All As Integer
    Dim numWAS10All As Integer
    Dim numWAS6All As Integer
    Dim numWASOthersAll As Integer
    Dim numWASTotalAll As Integer

    ''' <summary>
    ''' The WAS cfd counters pair one to one with the WAS counters, in the same slot order.
    ''' </summary>
    Dim numWAScfd160CW As Integer
    ''' <summary>
    ''' numWAScfd80CW pairs with numWAS80CW. Each keeps its own value, so an update to one does not
    ''' reach the other.
    ''' </summary>
    Dim numWAScfd80CW As Integer
    Dim numWAScfd40CW As Integer
    Dim numWAScfd30CW As Integer
    Dim numWAScfd20CW As Integer
    Dim numWAScfd17CW As Integer
    Dim numWAScfd15CW As Integer
    Dim numWAScfd12CW As Integer
    Dim numWAScfd10CW As Integer
    Dim numWAScfd6CW As Integer
    Dim numWAScfdOthersCW As Integer
    Dim numWAScfdTotalCW As Integer

    Dim numWAScfd160FT4 As Integer
    Dim numWAScfd80FT4 As Integer
    Dim numWAScfd40FT4 As Integer
    Dim numWAScfd30FT4 As Integer
    Dim numWAScfd20FT4 As Integer
    Dim numWAScfd17FT4 As Integer
    Dim numWAScfd15FT4 As Integer
    Dim numWAScfd12FT4 As Integer
    Dim numWAScfd10FT4 As Integer
    Dim numWAScfd6FT4 As Integer
    Dim numWAScfdOthersFT4 As Integer
    Dim numWAScfdTotalFT4 As Integer

    Dim numWAScfd160FT8 As Integer
    Dim numWAScfd80FT8 As Integer
    Dim numWAScfd40FT8 As Integer
    Dim numWAScfd30FT8 As Integer
    Dim numWAScfd20FT8 As Integer
    Dim numWAScfd17FT8 As Integer
    Dim numWAScfd15FT8 As Integer
    Dim numWAScfd12FT8 As Integer
    Dim numWAScfd10FT8 As Integer
    Dim numWAScfd6FT8 As Integer
    Dim numWAScfdOthersFT8 As Integer
    Dim numWAScfdTotalFT8 As Integer

    Dim numWAScfd160PSK As Integer
    Dim numWAScfd80PSK As Integer
    Dim numWAScfd40PSK As Integer
    Dim numWAScfd30PSK As Integer
    Dim numWAScfd20PSK As Integer
    Dim numWAScfd17PSK As Integer
    Dim numWAScfd15PSK As Integer
    Dim numWAScfd12PSK As Integer
    Dim numWAScfd10PSK As Integer
    Dim numWAScfd6PSK As Integer
    Dim numWAScfdOthersPSK As Integer
    Dim numWAScfdTotalPSK As Integer

    Dim numWAScfd160RTTY As Integer
    Dim numWAScfd80RTTY As Integer
    Dim numWAScfd40RTTY As Integer
    Dim numWAScfd30RTTY As Integer
    Dim numWAScfd20RTTY As Integer
    Dim numWAScfd17RTTY As Integer
    Dim numWAScfd15RTTY As Integer
    Dim numWAScfd12RTTY As Integer
    Dim numWAScfd10RTTY As Integer
    Dim numWAScfd6RTTY As Integer
    Dim numWAScfdOthersRTTY As Integer
    Dim numWAScfdTotalRTTY As Integer

    Dim numWAScfd160SSB As Integer
    Dim numWAScfd80SSB As Integer
    Dim numWAScfd40SSB As Integer
    Dim numWAScfd30SSB As Integer
    Dim numWAScfd20SSB As Integer
    Dim numWAScfd17SSB As Integer
    Dim numWAScfd15SSB As Integer
    Dim numWAScfd12SSB As Integer
    Dim numWAScfd10SSB As Integer
    Dim numWAScfd6SSB As Integer
    Dim numWAScfdOthersSSB As Integer
    Dim numWAScfdTotalSSB As Integer

    Dim numWAScfd160Others As Integer
    Dim numWAScfd80Others As Integer
    Dim numWAScfd40Others As Integer
    Dim numWAScfd30Others As Integer
    Dim numWAScfd20Others As Integer
    Dim numWAScfd17Others As Integer
    Dim numWAScfd15Others As Integer
    Dim numWAScfd12Others As Integer
    Dim numWAScfd10Others As Integer
    Dim numWAScfd6Others As Integer
    Dim numWAScfdOthersOthers As Integer
    Dim numWAScfdTotalOthers As Integer

    Dim numWAScfd160All As Integer
    Dim numWAScfd80All As Integer
    Dim numWAScfd40All As Integer
    Dim numWAScfd30All As Integer
    Dim numWAScfd20All As Integer
    Dim numWAScfd17All As Integer
    Dim numWAScfd15All As Integer
    Dim numWAScfd12All As Integer
    Dim numWAScfd10All As Integer
    Dim numWAScfd6All As Integer
    Dim numWAScfdOthersAll As Integer
    Dim numWAScfdTotalAll As Integer

    ''' <summary>
    ''' The WAS strings parallel numWAS, with matching suffixes.
    ''' </summary>
    Dim tempWAS160CW As String
    ''' <summary>
    ''' tempWAS80CW pairs with numWAS80CW, and assigning either one leaves the other unchanged.
    ''' </summary>
    Dim tempWAS80CW As String
    Dim tempWAS40CW As String
    Dim tempWAS30CW As String
    Dim tempWAS20CW As String
    Dim tempWAS17CW As String
    Dim tempWAS15CW As String
    Dim tempWAS12CW As String
    Dim tempWAS10CW As String
    Dim tempWAS6CW As String
    Dim tempWASOthersCW As String
    Dim tempWASTotalCW As String

    Dim tempWAS160FT4 As String
    Dim tempWAS80FT4 As String
    Dim tempWAS40FT4 As String
    Dim tempWAS30FT4 As String
    Dim tempWAS20FT4 As String
    Dim tempWAS17FT4 As String
    Dim tempWAS15FT4 As String
    Dim tempWAS12FT4 As String
    Dim tempWAS10FT4 As String
    Dim tempWAS6FT4 As String
    Dim tempWASOthersFT4 As String
    Dim tempWASTotalFT4 As String

    Dim tempWAS160FT8 As String
    Dim tempWAS80FT8 As String
    Dim tempWAS40FT8 As String
    Dim tempWAS30FT8 As String
    Dim tempWAS20FT8 As String
    Dim tempWAS17FT8 As String
    Dim tempWAS15FT8 As String
    Dim tempWAS12FT8 As String
    Dim tempWAS10FT8 As String
    Dim tempWAS6FT8 As String
    Dim tempWASOthersFT8 As String
    Dim tempWASTotalFT8 As String

    Dim tempWAS160PSK As String
    Dim tempWAS80PSK As String
    Dim tempWAS40PSK As String
    Dim tempWAS30PSK As String
    Dim tempWAS20PSK As String
    Dim tempWAS17PSK As String
    Dim tempWAS15PSK As String
    Dim tempWAS12PSK As String
    Dim tempWAS10PSK As String
    Dim tempWAS6PSK As String
    Dim tempWASOthersPSK As String
    Dim tempWASTotalPSK As String

    Dim tempWAS160RTTY As String
    Dim tempWAS80RTTY As String
    Dim tempWAS40RTTY As String
    Dim tempWAS30RTTY As String
    Dim tempWAS20RTTY As String
    Dim tempWAS17RTTY As String
    Dim tempWAS15RTTY As String
    Dim tempWAS12RTTY As String
    Dim tempWAS10RTTY As String
    Dim tempWAS6RTTY As String
    Dim tempWASOthersRTTY As String
    Dim tempWASTotalRTTY As String

    Dim tempWAS160SSB As String
    Dim tempWAS80SSB As String
    Dim tempWAS40SSB As String
    Dim tempWAS30SSB As String
    Dim tempWAS20SSB As String
    Dim tempWAS17SSB As String
    Dim tempWAS15SSB As String
    Dim tempWAS12SSB As String
    Dim tempWAS10SSB As String
    Dim tempWAS6SSB As String
    Dim tempWASOthersSSB As String
    Dim tempWASTotalSSB As String

    Dim tempWAS160Others As String
    Dim tempWAS80Others As String
    Dim tempWAS40Others As String
    Dim tempWAS30Others As String
    Dim tempWAS20Others As String
    Dim tempWAS17Others As String
    Dim tempWAS15Others As String
    Dim tempWAS12Others As String
    Dim tempWAS10Others As String
    Dim tempWAS6Others As String
    Dim tempWASOthersOthers As String
    Dim tempWASTotalOthers As String

    Dim tempWAS160All As String
    Dim tempWAS80All As String
    Dim tempWAS40All As String
    Dim tempWAS30All As String
    Dim tempWAS20All As String
    Dim tempWAS17All As String
    Dim tempWAS15All As String
    Dim tempWAS12All As String
    Dim tempWAS10All As String
    Dim tempWAS6All As String
    Dim tempWASOthersAll As String
    Dim tempWASTotalAll As String

    ''' <summary>
    ''' The WAS cfd strings parallel numWAScfd, slot for slot.
    ''' </summary>
    Dim tempWAScfd160CW As String
    ''' <summary>
    ''' tempWAScfd80CW pairs with numWAScfd80CW and starts as Nothing.
    ''' </summary>
    Dim tempWAScfd80CW As String
    Dim tempWAScfd40CW As String
    Dim tempWAScfd30CW As String
    Dim tempWAScfd20CW As String
    Dim tempWAScfd17CW As String
    Dim tempWAScfd15CW As String
    Dim tempWAScfd12CW As String
    Dim tempWAScfd10CW As String
    Dim tempWAScfd6CW As String
    Dim tempWAScfdOthersCW As String
    Dim tempWAScfdTotalCW As String

    Dim tempWAScfd160FT4 As String
    Dim tempWAScfd80FT4 As String
    Dim tempWAScfd40FT4 As String
    Dim tempWAScfd30FT4 As String
    Dim tempWAScfd20FT4 As String
    Dim tempWAScfd17FT4 As String
    Dim tempWAScfd15FT4 As String
    Dim tempWAScfd12FT4 As String
    Dim tempWAScfd10FT4 As String
    Dim tempWAScfd6FT4 As String
    Dim tempWAScfdOthersFT4 As String
    Dim tempWAScfdTotalFT4 As String

    Dim tempWAScfd160FT8 As String
    Dim tempWAScfd80FT8 As String
    Dim tempWAScfd40FT8 As String
    Dim tempWAScfd30FT8 As String
    Dim tempWAScfd20FT8 As String
    Dim tempWAScfd17FT8 As String
    Dim tempWAScfd15FT8 As String
    Dim tempWAScfd12FT8 As String
    Dim tempWAScfd10FT8 As String
    Dim tempWAScfd6FT8 As String
    Dim tempWAScfdOthersFT8 As String
    Dim tempWAScfdTotalFT8 As String

    Dim tempWAScfd160PSK As String
    Dim tempWAScfd80PSK As String
    Dim tempWAScfd40PSK As String
    Dim tempWAScfd30PSK As String
    Dim tempWAScfd20PSK As String
    Dim tempWAScfd17PSK As String
    Dim tempWAScfd15PSK As String
    Dim tempWAScfd12PSK As String
    Dim tempWAScfd10PSK As String
    Dim tempWAScfd6PSK As String
    Dim tempWAScfdOthersPSK As String
    Dim tempWAScfdTotalPSK As String

    Dim tempWAScfd160RTTY As String
    Dim tempWAScfd80RTTY As String
    Dim tempWAScfd40RTTY As String
    Dim tempWAScfd30RTTY As String
    Dim tempWAScfd20RTTY As String
    Dim tempWAScfd17RTTY As String
    Dim tempWAScfd15RTTY As String
    Dim tempWAScfd12RTTY As String
    Dim tempWAScfd10RTTY As String
    Dim tempWAScfd6RTTY As String
    Dim tempWAScfdOthersRTTY As String
    Dim tempWAScfdTotalRTTY As String

    Dim tempWAScfd160SSB As String
    Dim tempWAScfd80SSB As String
    Dim tempWAScfd40SSB As String
    Dim tempWAScfd30SSB As String
    Dim tempWAScfd20SSB As String
    Dim tempWAScfd17SSB As String
    Dim tempWAScfd15SSB As String
    Dim tempWAScfd12SSB As String
    Dim tempWAScfd10SSB As String
    Dim tempWAScfd6SSB As String
    Dim tempWAScfdOthersSSB As String
    Dim tempWAScfdTotalSSB As String

    Dim tempWAScfd160Others As String
    Dim tempWAScfd80Others As String
    Dim tempWAScfd40Others As String
    Dim tempWAScfd30Others As String
    Dim tempWAScfd20Others As String
    Dim tempWAScfd17Others As String
    Dim tempWAScfd15Others As String
    Dim tempWAScfd12Others As String
    Dim tempWAScfd10Others As String
    Dim tempWAScfd6Others As String
    Dim tempWAScfdOthersOthers As String
    Dim tempWAScfdTotalOthers As String

    ''' <summary>
    ''' tempWAScfdTotalAll, the last field of this block, is the final per-cell field declared in
    ''' the form.
    ''' </summary>
    Dim tempWAScfd160All As String
    Dim tempWAScfd80All As String
    Dim tempWAScfd40All As String
    Dim tempWAScfd30All As String
    Dim tempWAScfd20All As String
    Dim tempWAScfd17All As String
    Dim tempWAScfd15All As String
    Dim tempWAScfd12All As String
    Dim tempWAScfd10All As String
    Dim tempWAScfd6All As String
    Dim tempWAScfdOthersAll As String
    Dim tempWAScfdTotalAll As String

    ''' <summary>
    ''' This single string sits outside the grid and has no mode or band suffix. It starts as
    ''' Nothing.
    ''' </summary>
    Dim tempOthersBand As String

    ''' <summary>
    ''' InitializeComponent creates this container first and passes it only to the Timer1
    ''' constructor, so Timer1 is the one component registered in it. The visible controls are held
    ''' through Me.Controls instead.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpenADIFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenADIFToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1300, 24)
        '
        'OpenADIFToolStripMenuItem
        '
        Me.OpenADIFToolStripMenuItem.Name = "OpenADIFToolStripMenuItem"
        Me.OpenADIFToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.OpenADIFToolStripMenuItem.Text = "Open ADIF"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "ADIF files (*.adi;*.adif)|*.adi;*.adif|All files (*.*)|*.*"
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "QSO worked"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 70)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(860, 224)
        Me.Column1.HeaderText = "Mode"
        Me.Column1.Name = "Column1"
        Me.Column2.HeaderText = "160m"
        Me.Column2.Name = "Column2"
        Me.Column3.HeaderText = "80m"
        Me.Column3.Name = "Column3"
        Me.Column4.HeaderText = "40m"
        Me.Column4.Name = "Column4"
        Me.Column5.HeaderText = "30m"
        Me.Column5.Name = "Column5"
        Me.Column6.HeaderText = "20m"
        Me.Column6.Name = "Column6"
        Me.Column7.HeaderText = "17m"
        Me.Column7.Name = "Column7"
        Me.Column8.HeaderText = "15m"
        Me.Column8.Name = "Column8"
        Me.Column9.HeaderText = "12m"
        Me.Column9.Name = "Column9"
        Me.Column10.HeaderText = "10m"
        Me.Column10.Name = "Column10"
        Me.Column11.HeaderText = "6m"
        Me.Column11.Name = "Column11"
        Me.Column12.HeaderText = "+Band"
        Me.Column12.Name = "Column12"
        Me.Column13.HeaderText = "Total"
        Me.Column13.Name = "Column13"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 300)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 320)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 343)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Select year"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(110, 341)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(80, 21)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(210, 345)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Award with Mode: "
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(370, 341)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 21)
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26})
        Me.DataGridView2.Location = New System.Drawing.Point(12, 370)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(860, 94)
        Me.Column14.HeaderText = "DXCC"
        Me.Column14.Name = "Column14"
        Me.Column15.HeaderText = "160m"
        Me.Column15.Name = "Column15"
        Me.Column16.HeaderText = "80m"
        Me.Column16.Name = "Column16"
        Me.Column17.HeaderText = "40m"
        Me.Column17.Name = "Column17"
        Me.Column18.HeaderText = "30m"
        Me.Column18.Name = "Column18"
        Me.Column19.HeaderText = "20m"
        Me.Column19.Name = "Column19"
        Me.Column20.HeaderText = "17m"
        Me.Column20.Name = "Column20"
        Me.Column21.HeaderText = "15m"
        Me.Column21.Name = "Column21"
        Me.Column22.HeaderText = "12m"
        Me.Column22.Name = "Column22"
        Me.Column23.HeaderText = "10m"
        Me.Column23.Name = "Column23"
        Me.Column24.HeaderText = "6m"
        Me.Column24.Name = "Column24"
        Me.Column25.HeaderText = "+Band"
        Me.Column25.Name = "Column25"
        Me.Column26.HeaderText = "Total"
        Me.Column26.Name = "Column26"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column27, Me.Column28, Me.Column29, Me.Column30, Me.Column31, Me.Column32, Me.Column33, Me.Column34, Me.Column35, Me.Column36, Me.Column37, Me.Column38, Me.Column39})
        Me.DataGridView3.Location = New System.Drawing.Point(12, 470)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.Size = New System.Drawing.Size(860, 94)
        Me.Column27.HeaderText = "WAZ"
        Me.Column27.Name = "Column27"
        Me.Column28.HeaderText = "160m"
        Me.Column28.Name = "Column28"
        Me.Column29.HeaderText = "80m"
        Me.Column29.Name = "Column29"
        Me.Column30.HeaderText = "40m"
        Me.Column30.Name = "Column30"
        Me.Column31.HeaderText = "30m"
        Me.Column31.Name = "Column31"
        Me.Column32.HeaderText = "20m"
        Me.Column32.Name = "Column32"
        Me.Column33.HeaderText = "17m"
        Me.Column33.Name = "Column33"
        Me.Column34.HeaderText = "15m"
        Me.Column34.Name = "Column34"
        Me.Column35.HeaderText = "12m"
        Me.Column35.Name = "Column35"
        Me.Column36.HeaderText = "10m"
        Me.Column36.Name = "Column36"
        Me.Column37.HeaderText = "6m"
        Me.Column37.Name = "Column37"
        Me.Column38.HeaderText = "+Band"
        Me.Column38.Name = "Column38"
        Me.Column39.HeaderText = "Total"
        Me.Column39.Name = "Column39"
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column40, Me.Column41, Me.Column42, Me.Column43, Me.Column44, Me.Column45, Me.Column46, Me.Column47, Me.Column48, Me.Column49, Me.Column50, Me.Column51, Me.Column52})
        Me.DataGridView4.Location = New System.Drawing.Point(12, 570)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.RowHeadersVisible = False
        Me.DataGridView4.Size = New System.Drawing.Size(860, 94)
        Me.Column40.HeaderText = "WAS"
        Me.Column40.Name = "Column40"
        Me.Column41.HeaderText = "160m"
        Me.Column41.Name = "Column41"
        Me.Column42.HeaderText = "80m"
        Me.Column42.Name = "Column42"
        Me.Column43.HeaderText = "40m"
        Me.Column43.Name = "Column43"
        Me.Column44.HeaderText = "30m"
        Me.Column44.Name = "Column44"
        Me.Column45.HeaderText = "20m"
        Me.Column45.Name = "Column45"
        Me.Column46.HeaderText = "17m"
        Me.Column46.Name = "Column46"
        Me.Column47.HeaderText = "15m"
        Me.Column47.Name = "Column47"
        Me.Column48.HeaderText = "12m"
        Me.Column48.Name = "Column48"
        Me.Column49.HeaderText = "10m"
        Me.Column49.Name = "Column49"
        Me.Column50.HeaderText = "6m"
        Me.Column50.Name = "Column50"
        Me.Column51.HeaderText = "+Band"
        Me.Column51.Name = "Column51"
        Me.Column52.HeaderText = "Total"
        Me.Column52.Name = "Column52"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.SummaryBandMode.My.MySettings.Default, "FileADIF", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Location = New System.Drawing.Point(12, 672)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(560, 20)
        Me.TextBox1.Text = Global.SummaryBandMode.My.MySettings.Default.FileADIF
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.SummaryBandMode.My.MySettings.Default, "FileTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox2.Location = New System.Drawing.Point(580, 672)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(200, 20)
        Me.TextBox2.Text = Global.SummaryBandMode.My.MySettings.Default.FileTitle
        '
        'TextBox5
        '
        Me.TextBox5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.SummaryBandMode.My.MySettings.Default, "Mode", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox5.Location = New System.Drawing.Point(790, 672)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(82, 20)
        Me.TextBox5.Text = Global.SummaryBandMode.My.MySettings.Default.Mode
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(890, 30)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(398, 190)
        Me.Chart1.Text = "Chart1"
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea2"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend2"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(890, 226)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Size = New System.Drawing.Size(398, 190)
        Me.Chart2.Text = "Chart2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(890, 425)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Award chart"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(1040, 421)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(80, 21)
        '
        'Chart3
        '
        ChartArea3.Name = "ChartArea3"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend3"
        Me.Chart3.Legends.Add(Legend3)
        Me.Chart3.Location = New System.Drawing.Point(890, 450)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.Size = New System.Drawing.Size(398, 242)
        Me.Chart3.Text = "Chart3"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1300, 704)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DataGridView4)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    ''' <summary>
    ''' Because these controls are declared WithEvents, Handles clauses attach to them. Assigning a
    ''' new object to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents DataGridView1 As DataGridView
    ''' <summary>
    ''' MenuStrip1 holds a single item, the Open ADIF entry, and is set as the form's MainMenuStrip.
    ''' It spans the full 1300-pixel client width at the top of the form.
    ''' </summary>
    Friend WithEvents MenuStrip1 As MenuStrip
    ''' <summary>
    ''' The item's text is "Open ADIF". InitializeComponent attaches no click handler, so any action
    ''' on it comes through a Handles clause on this WithEvents field.
    ''' </summary>
    Friend WithEvents OpenADIFToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' TextBox1 is data-bound to the FileADIF setting with OnPropertyChanged, so each change to its
    ''' Text is written straight into My.MySettings.Default.FileADIF. The separate Text assignment
    ''' in InitializeComponent gives it the same starting value.
    ''' </summary>
    Friend WithEvents TextBox1 As TextBox
    ''' <summary>
    ''' TextBox2 is bound the same way to the FileTitle setting, and TextBox5 to the Mode setting.
    ''' </summary>
    Friend WithEvents TextBox2 As TextBox
    ''' <summary>
    ''' The filter offers two choices: ADIF files matching *.adi or *.adif, and all files.
    ''' FilterIndex is left at its default of 1, so the ADIF entry is selected when the dialog
    ''' opens.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    ''' <summary>
    ''' Label1, Label2 and Label8 start with empty text and AutoSize turned on, so they take no
    ''' visible space until text is assigned.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' DataGridView2 has thirteen columns. The first is headed DXCC, and the other twelve follow
    ''' the band slot order 160m through 6m, then +Band and Total. It is read-only, lets the user
    ''' neither add nor delete rows, and hides row headers.
    ''' </summary>
    Friend WithEvents DataGridView2 As DataGridView
    ''' <summary>
    ''' Label3 reads "QSO worked" and sits just above DataGridView1.
    ''' </summary>
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' Chart1, Chart2 and Chart3 each get one ChartArea and one Legend in InitializeComponent but
    ''' no Series, so a chart draws nothing until series are added to it at run time.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' ComboBox1, ComboBox2 and ComboBox3 use DropDownList style, so the user can only pick from
    ''' Items and cannot type. InitializeComponent adds no items, so each list starts empty.
    ''' </summary>
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' CheckBox1 is labelled "Select year" and sits on the same row as ComboBox2.
    ''' </summary>
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    ''' <summary>
    ''' Label7 reads "Award with Mode: " and sits to the left of ComboBox1.
    ''' </summary>
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' DataGridView3, headed WAZ, and DataGridView4, headed WAS, repeat the layout of DataGridView2
    ''' at 860 by 94 pixels. The three grids start 100 pixels apart vertically, at 370, 470 and 570.
    ''' </summary>
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents DataGridView4 As DataGridView
    ''' <summary>
    ''' Label4 reads "Award chart" and sits beside ComboBox3, directly above Chart3.
    ''' </summary>
    Friend WithEvents Label4 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents ListBox1 As ListBox
    ''' <summary>
    ''' The fifty-two text columns are fields of their own, separate from the counter grid. Any link
    ''' between a column and a counter slot is made wherever the columns are assigned, not in these
    ''' declarations.
    ''' </summary>
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column1 to Column13 belong to DataGridView1, whose first header is Mode. Column2 to Column11
    ''' carry the band headers 160m to 6m, then Column12 "+Band" and Column13 "Total", in the
    ''' twelve-slot order of the counter blocks. That grid is 224 pixels tall, taller than the award
    ''' grids.
    ''' </summary>
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column14 to Column26 belong to DataGridView2, Column27 to Column39 to DataGridView3, and
    ''' Column40 to Column52 to DataGridView4. In each set the first column names the award and the
    ''' next twelve repeat the band slot order.
    ''' </summary>
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column19 As DataGridViewTextBoxColumn
    Friend WithEvents Column20 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn
    Friend WithEvents Column22 As DataGridViewTextBoxColumn
    Friend WithEvents Column23 As DataGridViewTextBoxColumn
    Friend WithEvents Column24 As DataGridViewTextBoxColumn
    Friend WithEvents Column25 As DataGridViewTextBoxColumn
    Friend WithEvents Column26 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column's position inside its grid comes from the order of the Columns.AddRange array in
    ''' InitializeComponent. Reordering that array moves the header and changes which column index
    ''' each band slot occupies.
    ''' </summary>
    Friend WithEvents Column27 As DataGridViewTextBoxColumn
    Friend WithEvents Column28 As DataGridViewTextBoxColumn
    Friend WithEvents Column29 As DataGridViewTextBoxColumn
    Friend WithEvents Column30 As DataGridViewTextBoxColumn
    Friend WithEvents Column31 As DataGridViewTextBoxColumn
    Friend WithEvents Column32 As DataGridViewTextBoxColumn
    Friend WithEvents Column33 As DataGridViewTextBoxColumn
    Friend WithEvents Column34 As DataGridViewTextBoxColumn
    Friend WithEvents Column35 As DataGridViewTextBoxColumn
    Friend WithEvents Column36 As DataGridViewTextBoxColumn
    Friend WithEvents Column37 As DataGridViewTextBoxColumn
    Friend WithEvents Column38 As DataGridViewTextBoxColumn
    Friend WithEvents Column39 As DataGridViewTextBoxColumn
    Friend WithEvents Column40 As DataGridViewTextBoxColumn
    Friend WithEvents Column41 As DataGridViewTextBoxColumn
    Friend WithEvents Column42 As DataGridViewTextBoxColumn
    Friend WithEvents Column43 As DataGridViewTextBoxColumn
    Friend WithEvents Column44 As DataGridViewTextBoxColumn
    Friend WithEvents Column45 As DataGridViewTextBoxColumn
    Friend WithEvents Column46 As DataGridViewTextBoxColumn
    Friend WithEvents Column47 As DataGridViewTextBoxColumn
    Friend WithEvents Column48 As DataGridViewTextBoxColumn
    Friend WithEvents Column49 As DataGridViewTextBoxColumn
    Friend WithEvents Column50 As DataGridViewTextBoxColumn
    Friend WithEvents Column51 As DataGridViewTextBoxColumn
    Friend WithEvents Column52 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' TextBox5 sits at the right end of the bottom row after TextBox1 and TextBox2, and starts
    ''' with the Mode setting's value.
    ''' </summary>
    Friend WithEvents TextBox5 As TextBox
    ''' <summary>
    ''' Label8 sits just below Label1, between DataGridView1 and the year and mode selectors.
    ''' </summary>
    Friend WithEvents Label8 As Label
    ''' <summary>
    ''' Timer1 is created with a 100-millisecond Interval, and InitializeComponent leaves Enabled at
    ''' its default of False, so it raises no Tick until it is started. As a Windows Forms timer,
    ''' its Tick runs on the UI thread.
    ''' </summary>
    Friend WithEvents Timer1 As Timer

End Class
