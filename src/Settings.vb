''' <summary>
''' Loads window geometry and a numbered list of text settings from an XML source into public
''' module-level fields that any part of the program can read. ReadSettings opens the file or URL
''' held in Form1.settingsxml0, reads it one node at a time, and stores the content of each
''' recognized element in the field that matches it. The fields stay Nothing until ReadSettings has
''' run, so it has to be called before they are read. ReadSettings assigns set001 through set039
''' only, so set040 to set050 keep whatever value they were last given.
''' </summary>
Module Settings
    ''' <summary>
    ''' Stored as text. WinTop and WinHeight pass through CInt before being stored, so a value like
    ''' "12.5" is saved as "12" because CInt rounds halves to even, while WinLeft and WinWidth keep
    ''' the raw text.
    ''' </summary>
    Public winLeft As String
    Public winTop As String
    Public winWidth As String
    Public winHeight As String

    ''' <summary>
    ''' Each field is filled from the element with the same two-digit number, so set001 comes from
    ''' Set01. The match on the element name is exact and case-sensitive, so an element named
    ''' "set01" is ignored.
    ''' </summary>
    Public set001 As String
    Public set002 As String
    Public set003 As String
    Public set004 As String
    Public set005 As String
    Public set006 As String
    Public set007 As String
    Public set008 As String
    Public set009 As String
    Public set010 As String
    Public set011 As String
    Public set012 As String
    Public set013 As String
    Public set014 As String
    Public set015 As String
    Public set016 As String
    Public set017 As String
    Public set018 As String
    Public set019 As String
    Public set020 As String
    Public set021 As String
    Public set022 As String
    Public set023 As String
    Public set024 As String
    Public set025 As String
    Public set026 As String
    Public set027 As String
    Public set028 As String
    Public set029 As String
    Public set030 As String
    Public set031 As String
    Public set032 As String
    Public set033 As String
    Public set034 As String
    Public set035 As String
    Public set036 As String
    Public set037 As String
    Public set038 As String
    Public set039 As String
    Public set040 As String
    Public set041 As String
    Public set042 As String
    Public set043 As String
    Public set044 As String
    Public set045 As String
    Public set046 As String
    Public set047 As String
    Public set048 As String
    Public set049 As String
    Public set050 As String

    ''' <summary>
    ''' Goes through every node of the settings XML once, in document order. If an element appears
    ''' more than once, its last occurrence wins because each match overwrites the field.
    ''' </summary>
    Public Sub ReadSettings()
    ' Any failure inside this block is caught: a missing or malformed file, an empty or
    ' non-numeric WinTop or WinHeight, or an IO error. Fields assigned before the failure keep
    ' their new values, and the rest keep their old ones.
    Try
            ' The Using block disposes the reader and closes its underlying stream, including when
            ' an exception leaves the block early.
            Using reader As Xml.XmlTextReader = New Xml.XmlTextReader(Form1.settingsxml0)
            ' With no resolver set, the reader does not fetch external resources such as DTDs or
            ' external entities referenced by the document.
            reader.XmlResolver = Nothing
            ' Read moves forward one node each time and returns False at the end of the document,
            ' which ends the loop.
            Do While (reader.Read())
                Select Case reader.NodeType
                    ' Only start tags are tested. Text, whitespace, end tags and comments fall
                    ' through untouched.
                    Case Xml.XmlNodeType.Element
                        ' ReadInnerXml leaves the reader on the node after the element's end tag.
                        ' The remaining If tests in this pass therefore compare against that next
                        ' node's name, and the loop's following Read then moves past it. An empty
                        ' element such as <WinLeft/> yields an empty string.
                        If reader.Name = "WinLeft" Then winLeft = reader.ReadInnerXml()
                        ' CInt throws on empty or non-numeric text, which jumps to the Catch and
                        ' stops the whole read. For example, " 300 " becomes 300 and is stored as
                        ' "300" through implicit conversion back to String.
                        If reader.Name = "WinTop" Then winTop = CInt(reader.ReadInnerXml())
                        If reader.Name = "WinWidth" Then winWidth = reader.ReadInnerXml()
                        ' Same conversion rule as WinTop: a value of "13.5" is stored as "14", and
                        ' text like "auto" ends the read with the error message.
                        If reader.Name = "WinHeight" Then winHeight = CInt(reader.ReadInnerXml())

                        ' ReadInnerXml returns the element content still in escaped form, so the
                        ' five predefined XML entities are turned back into their characters. For
                        ' example, "x &lt; 5 &amp;&amp; y" becomes "x < 5 && y". The same chain is
                        ' repeated for Set02 through Set39, so a change to one should be made to
                        ' all of them.
                        If reader.Name = "Set01" Then set001 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set02" Then set002 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set03" Then set003 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set04" Then set004 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set05" Then set005 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set06" Then set006 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set07" Then set007 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set08" Then set008 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set09" Then set009 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                        ' Same decoding chain as Set01. Only the element name and the target field
                        ' change from line to line.
                        If reader.Name = "Set10" Then set010 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set11" Then set011 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set12" Then set012 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set13" Then set013 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set14" Then set014 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set15" Then set015 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set16" Then set016 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set17" Then set017 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set18" Then set018 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set19" Then set019 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                        ' Numbers continue in the same pattern. Set20 fills set020, and so on,
                        ' with each name mapping to one field.
                        If reader.Name = "Set20" Then set020 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set21" Then set021 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set22" Then set022 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set23" Then set023 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set24" Then set024 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set25" Then set025 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set26" Then set026 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set27" Then set027 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set28" Then set028 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set29" Then set029 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                        ' Set30 through Set39 follow the same pattern. A mismatch between an
                        ' element number and a field number here would silently load a value into
                        ' the wrong setting.
                        If reader.Name = "Set30" Then set030 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set31" Then set031 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set32" Then set032 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set33" Then set033 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set34" Then set034 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set35" Then set035 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set36" Then set036 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set37" Then set037 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        If reader.Name = "Set38" Then set038 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                        ' Set39 is the last name tested. Elements with any other name, such as
                        ' Set40, fail every test and are passed over by the loop.
                        If reader.Name = "Set39" Then set039 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                End Select
            Loop
            End Using
        Catch exterr As Exception
            ' Only the message is shown. The exception is not rethrown and its details are not
            ' reported, so the caller continues with whatever field values were loaded before the
            ' failure.
            MsgBox("Application has encounted an error in reading its file.  Please relaunch it.")
        End Try
    End Sub


End Module
