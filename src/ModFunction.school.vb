Partial Module ModFunction

    ''' <summary>
    ''' The school settings that the fee, marks, library and admission screens read. Each holds its
    ''' text as the screens compare it ("True"/"False", a head name such as "Head05", a number of
    ''' rupees or days); left unset, each screen takes its plain path (no fine, no automatic dues,
    ''' heads locked unless Optional).
    ''' </summary>
    Public FeeCollectionReadOnly As String
    Public SessionJulApr As String
    Public FeeRemarks As String
    Public HostelHead As String
    Public FeeDuesMiscAuto As String
    Public ServiceChargeRs As String
    Public ServiceChargeFacility As String
    Public PreviousAuto As String
    Public AdmPrefix As String
    Public NoofBookAllow As String
    Public LateFineLibrary As String
    ''' <summary>The days a book may be kept before the library's late fine runs.</summary>
    Public LateFineLibraryDays As Integer
    Public PassingMarks As String
    Public PassingSubject As String
    Public DemotedStudent As String
    Public ResultPromotion As String

    ''' <summary>Set by frmPassword when the password given is the user's own; frmFeeCollection's delete waits for it.</summary>
    Public FlagBatch As Boolean

End Module
