''' <summary>
''' Holds the numeric codes the program uses as fixed identifiers, grouped by range: article codes
''' between 10300 and 28200, journal entry codes from 1010 to 4300, and codes for the goods table
''' and price list from 100000 upward.
''' </summary>
Module mod_Koder
    'Artikkelkoder
    Public Const oKodeImplantat = 28200
    Public Const oKodeGull = 26000
    Public Const oKodePorselen = 26100
    Public Const oKodeProtese = 26200
    Public Const oKodeKrone = 26300
    Public Const oKodeBropillar = 26400
    Public Const oKodeBroledd = 26500

    Public Const oKodeEx = 28000

    Public Const oKodeManglende = 10300

    'Journalkoder
    Public Const oKodeKontant As Long = 1010
    Public Const oKodeKort As Long = 1015
    Public Const oKodePost As Long = 1020
    Public Const oKodeBank As Long = 1030
    Public Const oKodeTap As Long = 1040
    Public Const oKodeTap2 As Long = 1041

    Public Const oKodeRab As Long = 1050
    Public Const oKodeMvaRab As Long = 1060
    Public Const oKodeNonMvaRab As Long = 1070

    Public Const oKodeGebyr = 2500
    Public Const oKodeAvrunding = 2600

    Public Const oKodeFaktura As Long = 3100
    Public Const oKodeDelFaktura As Long = 3110
    Public Const oKodeKreditnota As Long = 3120

    Public Const oKodePurring As Long = 3200
    Public Const oKodeInkasso As Long = 3300
    Public Const oKodeSendtInkasso As Long = 3400

    Public Const oKodeTSkjema As Long = 4000
    Public Const oKodeOrdre As Long = 4100
    Public Const oKodeTilbMeld As Long = 4200
    Public Const oKodeArbOrdre As Long = 4300

    'Koder for varetablaen og pristlisten
    Public Const oKodeTekst As Long = 100000
    Public Const oKodeVare As Long = 110000
    Public Const oKodeVareMatr As Long = 111000
    Public Const oKodeTillegg As Long = 112000
    Public Const oKodeArbeid As Long = 120000

End Module
