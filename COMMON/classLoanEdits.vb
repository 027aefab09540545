''' <summary>
''' Edit-message catalogue. Each lookup takes a string of edit codes as the edits store them
''' ("V100 V105 ", "V902, V910" or the error report's joined columns) and returns a table with one
''' row per code, in order and without repeats: column 0 EditNumber, column 1 Description.
''' </summary>
Public Class classLoanEdits

    ' Codes raised by the program (in code or by the embedded edit scripts) say what they check.
    ' Codes the legends list but nothing checks say only what they are known to be.
    Private Shared ReadOnly Messages As New Dictionary(Of String, String) From {
        {"S007", "Activity year must be four digits and a year this program supports."},
        {"V100", "Institution name, street address, city, state and ZIP code must all be entered."},
        {"V105", "Contact name must be entered."},
        {"V110", "Contact phone number must be in the format ###-###-####."},
        {"V115", "Tax ID must be in the format ##-####### and not 00-0000000."},
        {"V120", "Contact fax number must be in the format ###-###-####."},
        {"V130", "Respondent ID must be 10 characters."},
        {"V135", "Agency code must be 1, 2 or 3."},
        {"V140", "State must be a valid two-letter state or territory code."},
        {"V145", "ZIP code must be in the format ##### or #####-####."},
        {"V150", "Contact e-mail address must be a valid address (name@domain.xx)."},
        {"L9021", "Local edit on the transmittal sheet; this program has no check for it."},
        {"L9050", "Contact phone and fax numbers should not be the same."},
        {"Q034", "Quality edit (warning) on the transmittal sheet; this program has no check for it."},
        {"V800", "Assessment area number must be a whole number from 1 to 9999."},
        {"V801", "Assessment area description must be entered."},
        {"V802", "Military code must be 1 (not military) or 2 (military)."},
        {"V805", "Only assessment area 1 may be a military area, and no other area may exist when area 1 is military."},
        {"V810", "An assessment area that is not military must have at least one geography."},
        {"V815", "Included (+) geography overlaps another included geography of the area."},
        {"V817", "Include/exclude code must be + or -."},
        {"V820", "Excluded (-) geography overlaps another excluded geography of the area."},
        {"V825", "Excluded (-) geography lies in no included (+) geography of the area."},
        {"V830", "The same geography is both included (+) and excluded (-) in the area (implied merge-match)."},
        {"V835", "MSA/MD is blank or not found in the census data."},
        {"V840", "State is blank or not found in the census data."},
        {"V842", "State is NA but county is not NA."},
        {"V843", "County is NA with a state given, so the MSA/MD must be given and found in the census data."},
        {"V845", "County is blank or not found for the state in the census data."},
        {"V847", "MSA/MD is NA but the state and county are not given or not found outside an MSA/MD."},
        {"V850", "MSA/MD, state and county combination is not found in the census data."},
        {"V852", "Census tract is blank or not found for the MSA/MD, state and county."},
        {"V854", "Census tract edit on the geography; this program has no check for it."},
        {"V855", "Census tract is blank or not found for the state and county outside an MSA/MD (MSA/MD NA)."},
        {"V857", "County is NA but census tract is not NA."},
        {"V600", "Total number of loans must be a whole number."},
        {"V605", "Total amount of loans must be a whole number."},
        {"V610", "Affiliate total number of loans must be a whole number."},
        {"V615", "Affiliate total amount of loans must be a whole number."},
        {"V620", "Number of loans originated must be a whole number."},
        {"V625", "Amount of loans originated must be a whole number."},
        {"V627", "Number and amount of loans originated must both be zero or both be above zero."},
        {"V630", "Number of loans purchased must be a whole number."},
        {"V635", "Amount of loans purchased must be a whole number."},
        {"V640", "Total number of loans must equal the number originated plus the number purchased."},
        {"V642", "Total amount of loans must equal the amount originated plus the amount purchased."},
        {"V645", "Affiliate number of loans originated must be a whole number."},
        {"V650", "Affiliate amount of loans originated must be a whole number."},
        {"V652", "Affiliate number and amount of loans originated must both be zero or both be above zero."},
        {"V655", "Affiliate number of loans purchased must be a whole number."},
        {"V660", "Affiliate amount of loans purchased must be a whole number."},
        {"V662", "Affiliate number and amount of loans purchased must both be zero or both be above zero."},
        {"V665", "Affiliate total number of loans must equal the number originated plus the number purchased."},
        {"V667", "Affiliate total amount of loans must equal the amount originated plus the amount purchased."},
        {"Q600", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"Q605", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"Q610", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"Q615", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"Q620", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"Q625", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"Q630", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"Q635", "Quality edit (warning) on the community development composite; this program has no check for it."},
        {"V700", "Total number of loans must be a whole number."},
        {"V705", "Total amount of loans must be a whole number."},
        {"V710", "Number of loans originated must be a whole number."},
        {"V715", "Amount of loans originated must be a whole number."},
        {"V717", "Number and amount of loans originated must both be zero or both be above zero."},
        {"V720", "Number of loans purchased must be a whole number."},
        {"V725", "Amount of loans purchased must be a whole number."},
        {"V727", "Number and amount of loans purchased must both be zero or both be above zero."},
        {"V730", "Total number of loans must equal the number originated plus the number purchased."},
        {"V735", "Total amount of loans must equal the amount originated plus the amount purchased."},
        {"Q700", "Quality edit (warning) on the consortium/third party composite; this program has no check for it."},
        {"Q705", "Quality edit (warning) on the consortium/third party composite; this program has no check for it."},
        {"Q710", "Quality edit (warning) on the consortium/third party composite; this program has no check for it."},
        {"Q715", "Quality edit (warning) on the consortium/third party composite; this program has no check for it."},
        {"V900", "Loan number must be entered."},
        {"V902", "Loan number is already used by another loan of this type."},
        {"V905", "Loan type must be a whole number."},
        {"V910", "Loan amount must be a whole number above zero (in thousands) or NA."},
        {"V915", "Action taken must be 1 (originated) or 6 (purchased)."},
        {"V920", "Action taken date must be a valid date in the format YYYYMMDD."},
        {"V925", "Action taken date must fall in the activity year."},
        {"V930", "MSA/MD is blank or not found in the census data (or no census data is loaded)."},
        {"V935", "State is blank or not found in the census data (or no census data is loaded)."},
        {"V940", "County is blank or not found for the state in the census data."},
        {"V945", "MSA/MD, state and county combination is not found in the census data."},
        {"V947", "State and county are not found outside an MSA/MD (MSA/MD NA)."},
        {"V950", "Census tract is blank or not found for the MSA/MD, state and county."},
        {"V955", "Revenue code must be 1 ($1 million or less), 2 (more than $1 million) or 3 (not known) for loan types 1 to 3."},
        {"V960", "Validity edit on the loan record; this program has no check for it."},
        {"V965", "Income must be a whole number."},
        {"V970", "Affiliate code must be 1 (not an affiliate loan) or 2 (affiliate loan)."},
        {"V975", "Validity edit on the loan record; this program has no check for it."},
        {"Q900", "Quality edit (warning) on the loan record; this program has no check for it."},
        {"Q905", "Quality edit (warning) on the loan record; this program has no check for it."}}

    ''' <summary>
    ''' Transmittal codes get no prefix. For "V100 V105 ", the table gets two rows: V100 with the
    ''' institution address message, then V105 with the contact name message.
    ''' </summary>
    Public Shared Function TransmittalLookUp(ByVal codes As String) As DataTable
        Return Lookup(codes)
    End Function

    ''' <summary>
    ''' Area codes come first, then ";number,codes" for each geography (";2, V840, " in the error
    ''' report); a geography's messages name its number.
    ''' </summary>
    Public Shared Function AAEditLookup(ByVal codes As String) As DataTable
        ' Lookup with an empty string gives the two-column table with no rows, because nothing in
        ' "" matches a code. Each part below then adds its rows to this one table, so the order
        ' and the duplicate check hold across all parts.
        Dim dt As DataTable = Lookup("")
        ' A null string is treated as empty. Splitting on ";" separates the area's own codes (the
        ' first part) from each geography's part. For example, "V810;2, V840, " splits into "V810"
        ' and "2, V840, ".
        For Each part As String In If(codes, "").Split(";"c)
            ' Only a part that starts with digits followed by a comma has a geography number. The
            ' area part begins with a code letter, so it fails this match and gets no prefix. The
            ' geography number itself is never taken as a code, because a code needs its letter.
            Dim geo As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(part, "^\s*(\d+)\s*,")
            ' The prefix becomes part of Description. So the same code under two geographies, for
            ' example V840 for geographies 2 and 3, gives two rows ("Geography 2: ..." and
            ' "Geography 3: ..."). The same code twice within one part still gives one row.
            AddCodes(dt, part, If(geo.Success, "Geography " & geo.Groups(1).Value & ": ", ""))
        Next
        ' If the input had no codes, the table is returned empty, not Nothing.
        Return dt
    End Function

    ''' <summary>
    ''' Community development codes are looked up like the transmittal's, with no prefix.
    ''' </summary>
    Public Shared Function CommDevEditLookup(ByVal codes As String) As DataTable
        Return Lookup(codes)
    End Function

    ''' <summary>
    ''' Consortium codes are looked up the same way, with no prefix.
    ''' </summary>
    Public Shared Function ConsortEditLookup(ByVal codes As String) As DataTable
        Return Lookup(codes)
    End Function

    ''' <summary>
    ''' Loan record codes, for example "V902, V910", give one row per code in the order they appear.
    ''' </summary>
    Public Shared Function EditLookup(ByVal codes As String) As DataTable
        Return Lookup(codes)
    End Function

    ''' <summary>
    ''' All public lookups build their table here, so each gets the same name and column layout.
    ''' Columns added by name only default to String in DataTable, so codes and messages are stored
    ''' as text.
    ''' </summary>
    Private Shared Function Lookup(ByVal codes As String) As DataTable
        Dim dt As New DataTable("EditMessages")
        dt.Columns.Add("EditNumber")
        dt.Columns.Add("Description")
        ' The prefix is empty here. Only AAEditLookup adds geography numbers.
        AddCodes(dt, codes, "")
        Return dt
    End Function

    ''' <summary>
    ''' Rows are added to the caller's table rather than a new one. This lets AAEditLookup collect
    ''' several parts, each with its own prefix, and keep them in input order with repeats removed
    ''' across the whole string.
    ''' </summary>
    Private Shared Sub AddCodes(ByVal dt As DataTable, ByVal codes As String, ByVal prefix As String)
        ' The pattern finds codes wherever they sit, so spaces, commas or joined report columns
        ' between them do not matter. It needs an upper-case S, V, Q or L followed by three or
        ' four digits. "L9021" matches with four digits. In a longer run such as "V12345" only
        ' "V1234" is taken.
        For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(If(codes, ""), "[SVQL]\d{3,4}")
            Dim message As String = ""
            ' When a code is not in the catalogue, TryGetValue leaves message as Nothing. VB
            ' concatenation below treats Nothing as "", so an unknown code still gets a row, with
            ' an empty Description or just the geography prefix.
            Messages.TryGetValue(m.Value, message)
            ' With a prefix of "Geography 2: " and code V840, the description is "Geography 2:
            ' State is blank or not found in the census data."
            message = prefix & message
            ' A row is skipped when one with the same code and the same full description already
            ' exists, so the first occurrence keeps its place. Single quotes in the message are
            ' doubled so they cannot end the filter's string literal. The code itself is only a
            ' letter and digits, so it can be put in the filter as it is. Each check scans the
            ' rows already added.
            If dt.Select("EditNumber = '" & m.Value & "' AND Description = '" & message.Replace("'", "''") & "'").Length = 0 Then
                ' Rows are added in match order, so the table lists codes in the order the input
                ' gives them.
                dt.Rows.Add(m.Value, message)
            End If
        Next
    End Sub

End Class
