' Checks that a report definition file, located through CfgValues.RepDir, keeps an acceptable
' company header. ValidHeaderAzienda loads the whole file into an XPathDocument and navigates to
' Report/PageHeader/ReportItems in the 2005 report definition namespace. It then requires exactly
' one textbox each named azdenominazione, azindirizzo and azcitta. Each must be bound to its
' matching parameter, and every nested property must pass chkProp. readReport opens the same kind
' of file with a streaming XmlTextReader.
Imports System.Xml
Imports System.Xml.XPath

Public Class ReportCheck

    Friend Sub readReport(ByVal FileReportName As String)
        Dim reader As XmlTextReader = New XmlTextReader(CfgValues.RepDir(FileReportName))
        ' Ignore skips any DOCTYPE declaration instead of processing it.
        reader.DtdProcessing = DtdProcessing.Ignore
        Do While reader.Read()
            Select Case reader.NodeType
                Case XmlNodeType.Element
                    If reader.Name = "Textbox" Then
                        Do While reader.Read()
                            If reader.NodeType = XmlNodeType.Attribute Then
                            End If
                        Loop
                    End If
            End Select
        Loop
        reader.Close()
    End Sub

    Friend Function ValidHeaderAzienda(ByVal FileReportName As String) As Boolean
        ' MoveToChild matches only elements in this namespace, so a report written against another
        ' schema namespace fails navigation and returns False.
        Dim repNS As String = "http://schemas.microsoft.com/sqlserver/reporting/2005/01/reportdefinition"
        ' Bit flags: 1 for azdenominazione, 2 for azindirizzo, 4 for azcitta.
        Dim TBCounter As Integer = 0

        Dim rdlSettings As New XmlReaderSettings
        rdlSettings.DtdProcessing = DtdProcessing.Ignore
        Dim rdlDocument As XPathDocument
        ' The document is fully loaded before the Using block disposes the reader, so navigation
        ' below works on the in-memory copy.
        Using rdlReader As XmlReader = XmlReader.Create(CfgValues.RepDir(FileReportName), rdlSettings)
            rdlDocument = New XPathDocument(rdlReader)
        End Using
        Dim iterator As XPathNodeIterator

        Dim navigation As XPathNavigator = rdlDocument.CreateNavigator
        ' The navigator starts at the document root, and AndAlso stops at the first missing level;
        ' a report without a page header returns False.
        If Not (navigation.MoveToChild("Report", repNS) AndAlso navigation.MoveToChild("PageHeader", repNS) AndAlso navigation.MoveToChild("ReportItems", repNS)) Then Return False
        ' Walks every element below ReportItems in document order, nested ones included; Name is
        ' the qualified name, so only unprefixed Textbox elements are examined.
        iterator = navigation.SelectDescendants(XPathNodeType.Element, False)
        While iterator.MoveNext()
            If iterator.Current.Name = "Textbox" Then
                Dim iterator2 As XPathNodeIterator
                Dim AziendaItems As XPathNavigator = iterator.Current
                ' Lower-casing makes the name match case-insensitive, and textboxes with other
                ' names are skipped without any check.
                Dim TBName As String = AziendaItems.GetAttribute("Name", "").ToLower
                Select Case TBName
                    Case "azdenominazione"
                        ' For example, a second azdenominazione finds bit 1 already set and
                        ' returns False at once.
                        If (TBCounter And 1) <> 0 Then Return False Else TBCounter = TBCounter Or 1
                        ' With All and matchSelf True, the textbox itself, its child elements such
                        ' as Style and their children, and text nodes are all visited. Names
                        ' chkProp does not list, including the empty name of text nodes, pass.
                        iterator2 = AziendaItems.SelectDescendants(XPathNodeType.All, True)
                        While iterator2.MoveNext
                            If iterator2.Current.Name.ToLower = "value" Then
                                ' An element's Value is its text content, compared
                                ' case-insensitively with the expected parameter expression.
                                If iterator2.Current.Value.ToLower <> "=parameters(""azdenominazione"").value" Then
                                    Return False
                                End If
                            Else
                                If Not chkProp(iterator2.Current.Name, iterator2.Current.Value) Then
                                    Return False
                                End If
                            End If
                        End While
                    Case "azindirizzo"
                        If (TBCounter And 2) <> 0 Then Return False Else TBCounter = TBCounter Or 2
                        iterator2 = AziendaItems.SelectDescendants(XPathNodeType.All, True)
                        While iterator2.MoveNext
                            If iterator2.Current.Name.ToLower = "value" Then
                                If iterator2.Current.Value.ToLower <> "=parameters(""azindirizzo"").value" Then
                                    Return False
                                End If
                            Else
                                If Not chkProp(iterator2.Current.Name, iterator2.Current.Value) Then
                                    Return False
                                End If
                            End If
                        End While
                    Case "azcitta"
                        If (TBCounter And 4) <> 0 Then Return False Else TBCounter = TBCounter Or 4
                        iterator2 = AziendaItems.SelectDescendants(XPathNodeType.All, True)
                        While iterator2.MoveNext
                            If iterator2.Current.Name.ToLower = "value" Then
                                If iterator2.Current.Value.ToLower <> "=parameters(""azcitta"").value" Then
                                    Return False
                                End If
                            Else
                                If Not chkProp(iterator2.Current.Name, iterator2.Current.Value) Then
                                    Return False
                                End If
                            End If
                        End While
                End Select
            End If
        End While
        ' Each match sets its own bit and a repeated one fails above, so a missing textbox gives
        ' less than 7 and fails.
        If TBCounter = 7 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Returns False for the first failing rule; any property name not listed below passes.
    ''' </summary>
    Private Function chkProp(ByVal PropName As String, ByVal Value As String) As Boolean
        ' Val reads the leading number with a dot as the decimal separator and gives 0 when the
        ' text does not start with a number.
        Select Case PropName.ToLower
            Case "width"
                ' The leading number is read, e.g. "12cm" gives 12, and
                ' at least 8 is required.
                If Val(Value) < 8 Then
                    Return False
                End If
            Case "height"
                ' The leading number is read with the dot as decimal separator, e.g.
                ' "0.4cm" gives 0.4 and fails the 0.5 minimum.
                If Val(Value) < 0.5 Then
                    Return False
                End If
            Case "fontsize"
                ' For example, "9pt" gives 9 and fails, while "10pt" passes.
                If Val(Value) < 10 Then
                    Return False
                End If
            Case "backgroundcolor"
                ' The comparison ignores case, so "White" and "WHITE" both pass.
                If Value.ToLower <> "white" Then
                    'Messaggio al cliente, la proprietà BackgroundColor deve essere "White"
                    Return False
                End If
            Case "color"
                If Value.ToLower <> "black" Then
                    'Messaggio al cliente, la proprietà Color deve essere "black"
                    Return False
                End If
            Case "hidden"
                ' Only the literal text "true" fails; "false", an expression, or any other value
                ' passes.
                If Value.ToLower = "true" Then
                    'Messaggio al cliente, la proprietà Hidden deve essere false o non deve essere presente
                    Return False
                End If
            Case "backgroundimage"
                If Value.ToLower IsNot String.Empty Then
                    'Messaggio al cliente, la proprietà BackgroundImage deve essere vuota
                    Return False
                End If
            Case "paddingleft", "paddingbottom", "paddingright", "paddingtop"
                ' The leading number is read, e.g. "2pt" passes and "3pt" fails.
                If Val(Value) > 2 Then
                    'Messaggio al cliente, Padding non deve essere superiore a 2
                    Return False
                End If
        End Select

        ' Reached when no rule above rejected the value, including unlisted names.
        Return True
    End Function
End Class
