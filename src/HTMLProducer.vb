''' <summary>
''' Builds an HTML string piece by piece: a HTMLMake instance collects fragments in HTMLSource
''' through WriteLine, WriteSpace and the table calls, and HTML or HTMLWithoutBody returns the
''' result. Text without its own closing font tag is wrapped in a font tag built from the FontName
''' and FontSize settings, so strings from HTMLSpecialFontString pass through unchanged. A table
''' needs this order: StartTable resets the table state, optional calls set column widths,
''' alignments and captions, rows are queued, and EndTable renders the table and appends it.
''' </summary>
Module HTMLProducer

    Public PrnSettings As New Drawing.Printing.PrinterSettings

    Public Enum HTMLTableBorderStyle
        None
        Solid
    End Enum

    Public Enum HTMLColumnAlignment
        Left
        Center
        Right
    End Enum

    Public Enum HTMLFontStyle
        Strong
        Italic
        Normal
    End Enum

    Public Class HTMLMake
        ' Will create HTML text for printing/web posting/electronic distribution

        Private HTMLSource As String
        Private TableHTML As String
        ''' <summary>
        ''' Each element is the String array from one TableAddRow call, rendered as its own row; the
        ''' list is created by StartTable, so StartTable must run before rows are added.
        ''' </summary>
        Private TableRows As ArrayList
        Private TableInlineRows As ArrayList

        ''' <summary>
        ''' Indexed by column; in EndTable a column past the end of the widths or alignments array
        ''' falls back to width 10 or left alignment.
        ''' </summary>
        Private TableHeaderWidths() As Integer
        Private TableHeaderCaps() As String
        Private TableHeaderAlignments() As HTMLColumnAlignment
        Private TableBorderStyle As HTMLTableBorderStyle

        Private DoubleQuote As String = """"
        ''' <summary>
        ''' Hold ready-made attribute text inserted into every font tag the class builds itself; an
        ''' empty FFontName leaves the face attribute out.
        ''' </summary>
        Private FFontName As String = ""
        Private FFontSize As String = ""

        Sub New()
            Clear()
        End Sub

        Public Sub Clear()
            HTMLSource = ""
            ' Goes through the FontSize property, so FFontSize becomes size="2" after construction
            ' or Clear, while FFontName keeps its previous value.
            FontSize = 2
        End Sub
        Public Function HTMLImageLink(ByVal LinkName As String) As String
            ' Width and height come from the first element of HEAD0, so every image gets the same
            ' size whatever the link.
            Return "<img width=" & HEAD0(0).width0 & " height=" & HEAD0(0).height0 & " src=" & DoubleQuote & LinkName & DoubleQuote & "></img>"
        End Function

        Public Function HTMLSpecialFontString(ByVal theString As String, Optional ByVal FontName As String = "", Optional ByVal FontSize As Integer = -1, Optional ByVal FontStyle As HTMLFontStyle = HTMLFontStyle.Normal) As String

            Dim s As String = "<font "

            If FontName <> "" Then
                s &= "face=" & DoubleQuote & FontName & DoubleQuote & " "
            End If

            If FontSize > -1 Then
                ' Str puts a leading space before a non-negative number, so a size of 3 gives
                ' size= 3, unquoted, unlike the FontSize property.
                s &= "size=" & Str(FontSize) & " "
            End If

            ' Trim drops the space after the last attribute; with no name and no size the tag is
            ' just <font>.
            s = Trim(s) & ">"

            If FontStyle <> HTMLFontStyle.Normal Then
                Select Case FontStyle

                    Case HTMLFontStyle.Italic
                        s &= "<i>"
                    Case HTMLFontStyle.Strong
                        s &= "<strong>"

                End Select
            End If

            s &= theString

            If FontStyle <> HTMLFontStyle.Normal Then
                Select Case FontStyle

                    Case HTMLFontStyle.Italic
                        s &= "</i>"
                    Case HTMLFontStyle.Strong
                        s &= "</strong>"

                End Select
            End If

            ' The closing tag makes the result contain </font>, which WriteLine and EndTable take
            ' as a sign to insert the text as it is.
            s &= "</font>"

            Return s


        End Function
        Public Sub StartTable(Optional ByVal BorderStyle As HTMLTableBorderStyle = HTMLTableBorderStyle.Solid)
            TableHTML = ""
            TableRows = New ArrayList
            TableInlineRows = New ArrayList
            ' Defaults describe one column of width 20, with no caption and left alignment; the
            ' setters below replace whole arrays, so they only take effect when called after
            ' StartTable.
            TableHeaderWidths = {20}
            TableHeaderCaps = {""}
            TableHeaderAlignments = {HTMLColumnAlignment.Left}
            TableBorderStyle = BorderStyle
        End Sub
        Public Sub ColumnHeaderWidths(ByVal ParamArray ColumnWidths() As Integer)
            TableHeaderWidths = ColumnWidths
        End Sub
        Public Sub ColumnHeaderAlignments(ByVal ParamArray ColumnAlignments() As HTMLColumnAlignment)
            TableHeaderAlignments = ColumnAlignments
        End Sub
        Public Sub TableHeaderCaptions(ByVal ParamArray HeaderValues() As String)
            TableHeaderCaps = HeaderValues
        End Sub
        Public Sub TableAddRow(ByVal ParamArray ColumnValues() As String)
            ' The ParamArray array itself is queued, one element per column, so rows may differ in
            ' length.
            Dim Row As Object = ColumnValues
            TableRows.Add(Row)
        End Sub
        Public Sub TableAddInlineRow(ByVal ParamArray ColumnValues() As String)
            Dim Row As Object = ColumnValues
            TableInlineRows.Add(Row)
        End Sub
        Public Sub WriteSpace()
            HTMLSource = HTMLSource & "<br>"
        End Sub
        Public Sub WriteLine(ByVal Line As String)
            Dim LineHTML As String

            ' A line already holding a closing font tag counts as formatted; any other line gets
            ' the current default font attributes.
            If Line.Contains("</font>") Then
                LineHTML = Line
            Else
                LineHTML = "<font " & FFontName & " " & FFontSize & ">" & Line & "</font>"
            End If

            HTMLSource = HTMLSource & LineHTML & "<br>"
        End Sub
        Public Sub EndTable()
            Dim CellText As String
            Dim Width As Integer
            Dim Alignment As HTMLColumnAlignment
            Dim AlignString As String
            Dim ColIndex, RowIndex As Integer
            Dim HeaderHTML, CellHTML As String
            Dim BorderAttribute As String = ""

            Dim Row As Array
            If TableBorderStyle = HTMLTableBorderStyle.Solid Then
                BorderAttribute = "border=1"
            End If

            TableHTML = "<table " & BorderAttribute & " bordercolordark=" & DoubleQuote & "#0000FF" & DoubleQuote & " bordercolorlight=" & DoubleQuote & "#FFFFFF" & DoubleQuote & " cellpadding=0 cellspacing=0 width=100%>"
            ' Headers are written only for two or more captions, because UBound of a one-element
            ' array is 0, so the single empty caption from StartTable yields no header cells.
            If UBound(TableHeaderCaps) > 0 Then
                For ColIndex = 0 To UBound(TableHeaderCaps)
                    If ColIndex <= UBound(TableHeaderWidths) Then Width = TableHeaderWidths(ColIndex) Else Width = 10
                    If ColIndex <= UBound(TableHeaderAlignments) Then Alignment = TableHeaderAlignments(ColIndex) Else Alignment = HTMLColumnAlignment.Left
                    AlignString = " align=" & DoubleQuote & Alignment.ToString.ToLower & DoubleQuote

                    CellText = TableHeaderCaps(ColIndex)
                    If CellText.Contains("</font>") Then
                        HeaderHTML = " &nbsp; " & CellText & " &nbsp;"
                    Else
                        HeaderHTML = "<font " & FFontName & " " & FFontSize & "> &nbsp; " & CellText & " &nbsp;</font>"
                    End If
                    TableHTML &= "<th nowrap width=" & Width & "%" & AlignString & ">" & HeaderHTML & "</th>"

                Next
            End If

            For RowIndex = 0 To TableRows.Count - 1
                Row = (TableRows(RowIndex))
                TableHTML = TableHTML & "<tr>"
                For ColIndex = 0 To UBound(Row)
                    If ColIndex <= UBound(TableHeaderWidths) Then Width = TableHeaderWidths(ColIndex) Else Width = 10
                    If ColIndex <= UBound(TableHeaderAlignments) Then Alignment = TableHeaderAlignments(ColIndex) Else Alignment = HTMLColumnAlignment.Left
                    AlignString = " align=" & DoubleQuote & Alignment.ToString.ToLower & DoubleQuote

                    CellText = Row(ColIndex)
                    ' A Nothing value gives an empty cell.
                    If CellText Is Nothing Then CellText = ""
                    If CellText.Contains("</font>") Then
                        CellHTML = CellText
                    Else
                        ' A plain cell gets one &nbsp; before the font tag and one inside it after
                        ' the text as padding.
                        CellHTML = "<font " & FFontName & " " & FFontSize & ">" & CellText & " &nbsp;</font>"
                    End If
                    TableHTML &= "<td nowrap width=" & Width & "%" & AlignString & ">&nbsp;" & CellHTML & "</td>"
                Next
                TableHTML &= "</tr>"
            Next
            ' Inline rows are turned into one table row: each column's values from all inline rows
            ' are stacked in one cell, separated by <br>. For inline rows ("a","b") and ("c"),
            ' column 0 collects a then c and column 1 only b, giving two cells.
            If TableInlineRows.Count > 0 Then
                Dim ColumnBody As New ArrayList, ColumnString As String, CellValue As String
                TableHTML = TableHTML & "<tr>"
                For RowIndex = 0 To TableInlineRows.Count - 1
                    Row = (TableInlineRows(RowIndex))
                    For ColIndex = 0 To UBound(Row)
                        ' ColumnBody grows to the length of the longest inline row seen so far; a
                        ' shorter row adds nothing to the later columns.
                        If ColumnBody.Count < ColIndex + 1 Then ColumnBody.Add("")
                        ColumnString = ColumnBody(ColIndex)
                        CellValue = Row(ColIndex)
                        ' In VB, comparing a String to Nothing is also true for an empty string,
                        ' so both become a single space.
                        If CellValue = Nothing Then CellValue = " "
                        CellText = CellValue
                        If CellText.Contains("</font>") Then
                            CellHTML = CellText
                        Else
                            CellHTML = "<font " & FFontName & " " & FFontSize & ">" & CellText & "</font>"
                        End If
                        ColumnString = ColumnString & "&nbsp;" & CellHTML & " &nbsp;<br>"
                        ColumnBody(ColIndex) = ColumnString
                    Next
                Next
                ' RowIndex counts the cells of the combined row here, so it indexes the column
                ' widths and alignments.
                For RowIndex = 0 To ColumnBody.Count - 1
                    If RowIndex <= UBound(TableHeaderWidths) Then Width = TableHeaderWidths(RowIndex) Else Width = 10
                    If RowIndex <= UBound(TableHeaderAlignments) Then Alignment = TableHeaderAlignments(RowIndex) Else Alignment = HTMLColumnAlignment.Left
                    AlignString = " align=" & DoubleQuote & Alignment.ToString.ToLower & DoubleQuote
                    TableHTML &= "<td nowrap width=" & Width & "%" & AlignString & ">" & ColumnBody(RowIndex) & "</td>"
                Next
            End If
            TableHTML &= "</table>"
            ' Appending keeps earlier lines and tables, so one document can hold several tables;
            ' the font settings at the time of this call apply to the whole table.
            HTMLSource &= TableHTML
        End Sub
        ''' <summary>
        ''' Returns the bare fragment, without the html and body wrapper, for embedding in other
        ''' markup.
        ''' </summary>
        Public ReadOnly Property HTMLWithoutBody() As String
            Get
                Return HTMLSource
            End Get
        End Property
        ' Get HTML as string (could be used for web also)
        Public ReadOnly Property HTML() As String
            Get
                ' Wraps the fragment in html and body tags with a horizontal rule at the top,
                ' leaving HTMLSource unchanged.
                Return "<html> <body> <HR>" & HTMLSource & "</body></html>"
            End Get
        End Property
        Public WriteOnly Property FontName() As String
            Set(ByVal Value As String)
                ' Font tags are built when WriteLine or EndTable runs, so only later output uses
                ' the new name.
                If Value = "" Then FFontName = "" Else FFontName = "face=" & DoubleQuote & Value & DoubleQuote
            End Set

        End Property
        Public WriteOnly Property FontSize() As Integer
            Set(ByVal Value As Integer)
                ' No range check is made; any integer, including zero or a negative, is written
                ' into the attribute.
                FFontSize = "size=" & DoubleQuote & Value & DoubleQuote
            End Set
        End Property

    End Class
End Module
