''' <summary>
''' The transmittal sheet: respondent, contact, edit codes found and status.
''' </summary>
Public Class classTransmittal

    ''' <summary>
    ''' Supervisory agency codes; the names are shown beside the code.
    ''' </summary>
    Public Enum AgencyCD
        OCC = 1
        FRS = 2
        FDIC = 3
    End Enum

    ''' <summary>
    ''' Status codes as stored: 1 has edits, 2 complete, 3 not yet edited, 4 exported.
    ''' </summary>
    Public Enum TSStatus
        HasEdits = 1
        Complete = 2
        NoSet = 3
        Exported = 4
    End Enum

    Public Property RID As String
    Public agencyCode As String
    Public year As String
    Public taxID As String
    Public institutionName As String
    Public streetAddress As String
    Public city As String
    Public state As String
    Public zipCode As String
    Public contactName As String
    Public contactPhone As String
    Public contactFax As String
    Public contactEmail As String
    Public syntaxEdits As String
    Public validityEdits As String
    Public qualityEdits As String
    Public localEdits As String
    Public status As TSStatus = TSStatus.NoSet

    ''' <summary>
    ''' The same transmittal: same respondent ID, agency and activity year.
    ''' </summary>
    Public Shared Operator =(ByVal a As classTransmittal, ByVal b As classTransmittal) As Boolean
        If a Is Nothing Or b Is Nothing Then Return a Is b
        Return a.RID = b.RID And a.agencyCode = b.agencyCode And a.year = b.year
    End Operator

    Public Shared Operator <>(ByVal a As classTransmittal, ByVal b As classTransmittal) As Boolean
        Return Not a = b
    End Operator

End Class
