' Loads tab-separated reference tables from text files in the working directory into shared public
' lists, and answers lookups over the ADIF field list. ReadFiles must run before GetADIFFields or
' GetADIFType, or those see empty lists. Each reader splits every line on tabs and fills one
' structure per line.
Imports System.IO
Module Module1
    Public modes As New List(Of String)
    Public adif_fields As New List(Of adif_field)
    Public dxcc_fields As New List(Of dxcc_field)
    Public band_fields As New List(Of band_field)
    Public arrl_fields As New List(Of arrl_Field)
    Public userfolder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments

    Sub readModes()
        Dim modesfile = File.ReadAllLines("adif_modes.txt")

        modes.AddRange(modesfile)
    End Sub
    Sub read_adiffields()
        Dim fields = File.ReadAllLines("adif_fields.txt")

        For Each field In fields
            Dim entry As New adif_field
            Dim fieldn As String()
            ' The columns are name, type and definition. A line with fewer than three parts, blank
            ' lines included, throws IndexOutOfRangeException and stops the load.
            fieldn = field.Split(vbTab)

            entry.definition = fieldn(2)
            entry.name = fieldn(0)
            entry.type = fieldn(1)

            adif_fields.Add(entry)
        Next
    End Sub
    Sub readAdifDxcc()
        Dim fields = File.ReadAllLines("adif_dxcc.txt")

        For Each field In fields
            Dim dxcc As New dxcc_field
            Dim fieldn As String()
            fieldn = field.Split(vbTab)

            dxcc.deleted = fieldn(2)
            dxcc.code = fieldn(0)
            dxcc.name = fieldn(1)


            dxcc_fields.Add(dxcc)
        Next
    End Sub
    Sub readAdifBands()
        Dim fields = File.ReadAllLines("adif_bands.txt")

        For Each field In fields
            Dim band As New band_field
            Dim fieldn As String()
            fieldn = field.Split(vbTab)

            band.band = fieldn(0)
            ' Double.Parse uses the current culture, so the file's decimal separator must match
            ' it. A malformed value throws FormatException.
            band.lower = Double.Parse(fieldn(1))
            band.upper = Double.Parse(fieldn(2))

            band_fields.Add(band)
        Next
    End Sub
    Sub readarrl()
        Dim fields = File.ReadAllLines("adif_arrl.txt")

        For Each field In fields
            Dim entry As New arrl_Field
            Dim fieldn As String()
            fieldn = field.Split(vbTab)


            entry.section = fieldn(0)
            entry.name = fieldn(1)

            arrl_fields.Add(entry)
        Next
    End Sub
    ''' <summary>
    ''' Each reader appends without clearing, so calling ReadFiles twice duplicates every entry.
    ''' </summary>
    Sub ReadFiles()
        readAdifBands()
        readAdifDxcc()
        read_adiffields()
        readarrl()
        readModes()
        ' Calling all the fucntions for file read at start of the program (adif, modees..)
    End Sub
    Public Function GetADIFFields() As String()
        ' With an empty list the upper bound is -1, which yields a zero-length array rather than
        ' an error.
        Dim af(adif_fields.Count - 1) As String
        For i = 0 To adif_fields.Count - 1
            af(i) = adif_fields(i).name
        Next
        Return af
    End Function
    ''' <summary>
    ''' This is a linear, case-sensitive exact match. It returns the first match's type in upper
    ''' case, or an empty string when no name matches.
    ''' </summary>
    Public Function GetADIFType(name As String) As String
        Dim at As String = ""
        For Each item In adif_fields
            If item.name = name Then
                at = item.type
                Exit For
            End If
        Next
        Return at.ToUpper
    End Function
    Public Structure adif_field
        Dim name As String
        Dim type As String
        Dim definition As String
    End Structure
    Public Structure dxcc_field
        Dim code As String
        Dim name As String
        Dim deleted As String
    End Structure
    Public Structure band_field
        Dim band As String
        Dim upper As Double
        Dim lower As Double
    End Structure
    Public Structure arrl_Field
        Dim section As String
        Dim name As String
    End Structure

    ''' <summary>
    ''' The input is parsed in the current culture, and unparsable text throws FormatException.
    ''' </summary>
    Public Function FormatDate(str As String) As String
        Return DateTime.Parse(str).ToString("yyyyMMdd")
    End Function

End Module
