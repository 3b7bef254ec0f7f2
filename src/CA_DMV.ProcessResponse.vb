' Copies a parsed vehicle-record reply held in DLXMLDoc into this form, using the trimmed text of
' the first element with each tag name. Vehicle fields are always written. When MyPosition is 0,
' the registered-owner and legal-owner fields go into the detail text boxes. At any other
' position, each owner is added as a row of the DETlvwIP list view instead. MyIPCount carries the
' index of the next list row between calls, and failures are logged through AppendSB and then
' thrown on to the caller.
Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' MyPosition is only read: 0 selects the text-box layout and any other value selects list
    ''' rows. MyIPCount must equal DETlvwIP.Items.Count on entry, because each new row is added with
    ''' Items.Add and then addressed as Items(MyIPCount). It goes up by one for each row added, so a
    ''' call can raise it by zero, one or two.
    ''' </summary>
    Private Sub ProcessResponse(ByRef MyPosition As Integer, ByRef MyIPCount As Integer)
        ' Cleared only in the first handler before it rethrows, and the owner section below runs
        ' only while it is True.
        Dim xPOuse As Boolean = True
        ' Shared scratch text. In the detail path it holds the "MISSING STREET" marker. In the
        ' list path it holds, in turn, a row's first-column text, the "N/A" marker for a missing
        ' street, and the joined extra lines.
        Dim mstr As String = ""

        ' Layout code for the legal-owner lines: 1, 2 or 3, chosen by the same tests in both
        ' paths. It is also written into the "Parse LO" log messages.
        Dim ti As Integer

        Try

            ' Each field is set only when its tag exists, so a missing tag leaves the text box
            ' with whatever it held before rather than clearing it. Only Item(0) is read, so
            ' repeated tags after the first are ignored.
            If DLXMLDoc.GetElementsByTagName("EngineNum").Count > 0 Then DETtxtDataEIN.Text = DLXMLDoc.GetElementsByTagName("EngineNum").Item(0).InnerText.ToString.Trim
            If DLXMLDoc.GetElementsByTagName("LicenseNumber").Count > 0 Then DETtxtDataLicensePlate.Text = DLXMLDoc.GetElementsByTagName("LicenseNumber").Item(0).InnerText.ToString.Trim
            If DLXMLDoc.GetElementsByTagName("Make").Count > 0 Then DETtxtDataMake.Text = DLXMLDoc.GetElementsByTagName("Make").Item(0).InnerText.ToString.Trim
            If DLXMLDoc.GetElementsByTagName("BodyTypeModel").Count > 0 Then DETtxtDataBody.Text = DLXMLDoc.GetElementsByTagName("BodyTypeModel").Item(0).InnerText.ToString.Trim
            If DLXMLDoc.GetElementsByTagName("VIN").Count > 0 Then DETtxtDataVIN.Text = DLXMLDoc.GetElementsByTagName("VIN").Item(0).InnerText.ToString.Trim
            If DLXMLDoc.GetElementsByTagName("YearModel").Count > 0 Then DETtxtDataYearModel.Text = DLXMLDoc.GetElementsByTagName("YearModel").Item(0).InnerText.ToString.Trim
            'BDDocName                                  DETtxtData
            '   VIN                                       12
            '   GVW                                       11
            '   Year                                      02
            '   Make                                      01
            '   TitleNum                                  12
            '   LicenseNumber                             03
            '   BodyTypeModel                             04

        Catch ex As Exception
            ' The handler logs a tagged message, the message and the stack, then rethrows, so
            ' nothing after this block runs for a failed vehicle section.
            xPOuse = False

            AppendSB("ProcessResponse (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ' Rethrowing here means the owner parsing below is never reached once the vehicle
            ' fields fail.
            Throw ex
        End Try

        ' Everything below splits on MyPosition: the first branch fills text boxes, and the Else
        ' branch builds list rows.
        If xPOuse Then
            Try
                ' "0" line is always reg owner name
                If MyPosition = 0 Then


                    ' BDDocName                                 DETtxtData
                    '   RegOwnerCity                              13
                    '   RegOwnerName                              17
                    '   RegOwnerLine2                             18
                    '   RegOwnerLine3                             19
                    '   RegOwnerLine4                             20
                    '   RegOwnerLine5                             21
                    '   RegOwnerZipCode                           22

                    ' Parse Matches Manual Code for REGISTERED OWNER

                    Try

                        ' City and name are copied as they are. The name may be extended below
                        ' with " / " and a non-street line.
                        If DLXMLDoc.GetElementsByTagName("RegOwnerCity").Count > 0 Then DETtxtDataROCity.Text = DLXMLDoc.GetElementsByTagName("RegOwnerCity").Item(0).InnerText.ToString.Trim
                        If DLXMLDoc.GetElementsByTagName("RegOwnerName").Count > 0 Then DETtxtDataROName.Text = DLXMLDoc.GetElementsByTagName("RegOwnerName").Item(0).InnerText.ToString.Trim

                        ' The street is placed in DETtxtDataROLine2 whichever source line holds
                        ' it. For example, with Line2 "ACME LEASING" and Line3 "PO BOX 12", the
                        ' name becomes "name / ACME LEASING" and ROLine2 becomes "PO BOX 12".
                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Count > 0 Then
                            ' A line counts as a street when its first trimmed character is a
                            ' digit or it starts with "PO", so "152 W. 99th Ave" and "PO BOX 12"
                            ' both qualify. This is a plain prefix match: any text beginning with
                            ' those two letters qualifies. An empty trimmed line does not count as
                            ' a street.
                            If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                ' Line2 is the street, so Line3 is copied to ROLine3 without any
                                ' street test.
                                DETtxtDataROLine2.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim
                                If DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Count > 0 Then DETtxtDataROLine3.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim
                            Else
                                ' Line2 is not a street, so it is treated as a second name line
                                ' and joined to the owner name with " / ".
                                DETtxtDataROName.Text = DETtxtDataROName.Text & " / " & DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim
                                If DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Count > 0 Then
                                    ' Line3 gets the same street test. A match moves it into the
                                    ' street box, ROLine2.
                                    If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                        DETtxtDataROLine2.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim
                                    Else
                                        DETtxtDataROLine3.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim
                                        ' Neither Line2 nor Line3 held a street, so the marker
                                        ' makes Line4 the next candidate below.
                                        mstr = "MISSING STREET"
                                    End If
                                End If
                            End If
                        Else
                            ' With no Line2 tag at all, Line3 is the first candidate, and the
                            ' owner name stays unchanged.
                            If DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Count > 0 Then
                                If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                    DETtxtDataROLine2.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim
                                Else
                                    DETtxtDataROLine3.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim
                                    mstr = "MISSING STREET"
                                End If
                            End If
                        End If
                        ' Only after the marker is Line4 tested as a street: a match goes to
                        ' ROLine2, otherwise it goes to ROLine4. Without the marker, Line4 is
                        ' copied straight to ROLine4.
                        If mstr = "MISSING STREET" Then
                            If DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Count > 0 Then
                                If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                    DETtxtDataROLine2.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim
                                Else
                                    DETtxtDataROLine4.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim
                                End If
                            End If
                        Else
                            If DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Count > 0 Then
                                DETtxtDataROLine4.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim
                            End If
                        End If

                        ' Line5 and the zip code are copied without any tests, whatever layout the
                        ' earlier lines had.
                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Count > 0 Then
                            DETtxtDataROLine5.Text = DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Item(0).InnerText.ToString.Trim
                        End If

                        If DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Count > 0 Then DETtxtDataROZip.Text = DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Item(0).InnerText.ToString.Trim

                    Catch ex As Exception
                        ' Tags the log with "Parse RO" so this section's failures can be told
                        ' apart, then rethrows into the outer handler, which logs again.
                        AppendSB("Parse RO: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                        Throw ex
                    End Try

                    ' Can't just use old samples of ParseMatch as new AR17 had to be adjusted
                    If DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Count > 0 Then
                        ' Picks the legal-owner layout. If the helper accepts the LegalOwnerCity
                        ' text and Line2 is exactly "AS TRUSTEE", ti is 3. If it accepts the text
                        ' and Line2 holds anything else, ti is 2. If it accepts the text and there
                        ' is no Line2, ti is 3. If it rejects the text, or there is no
                        ' LegalOwnerCity tag, ti is 1. Every path sets ti, so the Select below
                        ' always matches a case.
                        If IsValidUSState(DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Item(0).InnerText.ToString.Trim) Then
                            If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim = "AS TRUSTEE" Then
                                    ' lo name, as trustee, city, st, zip
                                    ti = 3
                                Else
                                    ' lo name, city, st, zip IF NO AS TRUSTEE
                                    ti = 2
                                End If
                            Else
                                ' lo name, city, st, zip IF NO LINE2
                                ti = 3
                            End If
                        Else
                            ' no line2 and no line3 straight CSZ: line1 = name
                            ti = 1
                        End If
                    Else
                        ' city found where line3 exists so line2 must be an address line and no CSZ: line1 = name line2 line3(Line4 street addr)
                        ti = 1
                    End If

                    ' 1 may represent the company name instead of the owner name
                    Try
                        ' Each layout sends different source lines into the LO text boxes. Only
                        ' case 1 reads the LegalOwnerCity tag; cases 2 and 3 fill the city box
                        ' from Line3 or Line4.
                        Select Case ti
                            Case 1
                                ' name, street, city, st, zip
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Count > 0 Then DETtxtDataLOCity.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Item(0).InnerText.ToString.Trim
                                ' Case 1 follows the registered-owner rules: a street-looking
                                ' Line2 is kept as the street, and any other Line2 is joined to
                                ' the name.
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then DETtxtDataLOName.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim

                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then
                                    If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                        ' CITY either start a PO or begins with a number '152 W. 99th Ave
                                        DETtxtDataLOLine2.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim
                                        ' Line2 is the street, so Line3 is copied to LOLine3 as it
                                        ' is.
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then DETtxtDataLOLine3.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim
                                    Else
                                        ' CITY cannot be an address unless it is a 221B Baker St
                                        DETtxtDataLOName.Text = DETtxtDataLOName.Text & " / " & DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim
                                        ' Line3 moves up into the street box without a street
                                        ' test, because Line2 was folded into the name.
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then DETtxtDataLOLine2.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim
                                    End If
                                Else
                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then DETtxtDataLOLine2.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim
                                    ' With no Line2, Line3 goes to LOLine3 and the street box is
                                    ' left as it was.
                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then DETtxtDataLOLine3.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim
                                End If

                                ' Now that line2 and line3 are consumed

                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then DETtxtDataLOLine4.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim
                            ' Layout 2 puts Line2 in LOLine2, Line3 in the city box and Line4 in
                            ' LOLine4.
                            Case 2
                                ' name, city, st, zip
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then DETtxtDataLOName.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then DETtxtDataLOLine2.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then DETtxtDataLOCity.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then DETtxtDataLOLine4.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim
                            ' Layout 3 skips Line2, which holds the "AS TRUSTEE" text, then shifts
                            ' Line3 into LOLine2 and Line4 into the city box.
                            Case 3
                                ' name, trustee, city, st, zip
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then DETtxtDataLOName.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then DETtxtDataLOLine2.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then DETtxtDataLOCity.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim
                        End Select
                    Catch ex As Exception
                        ' The log includes ti, so a failure can be matched to the layout that was
                        ' being filled.
                        AppendSB("Parse LO: " & ti.ToString & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                        Throw ex
                    End Try

                    ' The zip code is written for every layout and sits outside the layout
                    ' handler, so only the outer handler logs a failure here.
                    If DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Count > 0 Then DETtxtDataLOZip.Text = DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Item(0).InnerText.ToString.Trim

                Else

                    ' Parse Matches Manual Code for IPs

                    Try
                        '  BDDocName                                   RCN
                        '   NameRegisteredOwnerofRecordN            13
                        If DLXMLDoc.GetElementsByTagName("RegOwnerName").Count > 0 Then
                            ' A row is added only when the registered-owner name has text after
                            ' trimming. Otherwise this block adds nothing and MyIPCount is not
                            ' advanced.
                            If DLXMLDoc.GetElementsByTagName("RegOwnerName").Item(0).InnerText.ToString.Trim <> "" Then
                                mstr = ""
                                ' mstr starts as the owner name. In the non-street branch it grows
                                ' with " / " and Line2 before the row is created.
                                If DLXMLDoc.GetElementsByTagName("RegOwnerName").Count > 0 Then mstr = DLXMLDoc.GetElementsByTagName("RegOwnerName").Item(0).InnerText.ToString.Trim

                                If DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Count > 0 Then
                                    ' If the "line2" is a PO Box or begins with a number ... like "152 W. 99th Ave"
                                    If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                        ' Every branch below adds exactly four sub-items after the
                                        ' name: street, city, zip, then the extra lines. This
                                        ' keeps each row in the same five columns.
                                        DETlvwIP.Items.Add(mstr)
                                        ' city and zip come next

                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim)

                                        ' A missing tag puts "N/A" in its column, which keeps the
                                        ' columns aligned.
                                        If DLXMLDoc.GetElementsByTagName("RegOwnerCity").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerCity").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If

                                        If DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                        End If

                                        mstr = ""
                                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim

                                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim

                                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Item(0).InnerText.ToString.Trim

                                        If mstr = "" Then mstr = "N/A"
                                        DETlvwIP.Items(MyIPCount).SubItems.Add(mstr.ToString)

                                    Else
                                        ' SINGLE     *** REGISTERED OWNER NAME/PRIVATE  NOT INDIVIDUAL ***
                                        mstr = mstr & " / " & DLXMLDoc.GetElementsByTagName("RegOwnerLine2").Item(0).InnerText.ToString.Trim
                                        ' The row's first column shows the name and Line2
                                        ' together, for example "name / ACME LEASING".
                                        DETlvwIP.Items.Add(mstr)

                                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Count > 0 Then
                                            ' line3 is street
                                            If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                                ' Line3 passed the street test, so it fills the
                                                ' street column, and mstr keeps the name text so the
                                                ' city and zip branch runs below.
                                                DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim)
                                            Else
                                                ' line3 is STREET look for it in line4
                                                If DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Count > 0 Then
                                                    ' Line3 was not a street, so Line4 is the last
                                                    ' candidate for the street column.
                                                    If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim)
                                                    Else
                                                        ' SKIP CITY AS NOT RELIABLE ALTHOUGH LIABLE   line5 skipped
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                                        ' "N/A" in mstr marks that no street was found. The
                                                        ' combined name always contains " / ", so it can
                                                        ' never equal this marker by chance.
                                                        mstr = "N/A"
                                                    End If
                                                Else
                                                    ' SKIP CITY AS NOT RELIABLE ALTHOUGH LIABLE
                                                    DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                                    mstr = "N/A"
                                                End If
                                            End If
                                        Else
                                            ' SKIP ZIP AS NOT RELIABLE ALTHOUGH LIABLE
                                            DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                            ' No Line3 tag: the street column gets "N/A" and the
                                            ' marker is set the same way.
                                            mstr = "N/A"
                                        End If

                                        ' No street, city, zip so skip
                                        If mstr = "N/A" Then
                                            'line3 was not street and all non-city data is absent
                                            DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                            ' Without a street, the city and zip columns are also
                                            ' filled with "N/A" rather than read, so the row still
                                            ' gets its four sub-items.
                                            DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                        Else
                                            'line3 was street so now look for city and zip
                                            If DLXMLDoc.GetElementsByTagName("RegOwnerCity").Count > 0 Then
                                                ' A street was found, so city and zip come from
                                                ' their own tags, falling back to "N/A".
                                                DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerCity").Item(0).InnerText.ToString.Trim)
                                            Else
                                                DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                            End If

                                            If DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Count > 0 Then
                                                DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Item(0).InnerText.ToString.Trim)
                                            Else
                                                DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                            End If
                                        End If

                                        ' Only Line4 and Line5 are joined here, because Line2 and
                                        ' Line3 were already used for the name or the street.
                                        mstr = ""
                                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim
                                        If DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Item(0).InnerText.ToString.Trim
                                        If mstr = "" Then mstr = "N/A"
                                        DETlvwIP.Items(MyIPCount).SubItems.Add(mstr.ToString)
                                    End If

                                Else
                                    ' NO SECOND LINE THIS IS A PRIVATE INDIVIDUAL OVERRIDE FOR RO
                                    DETlvwIP.Items.Add(mstr)

                                    ' line2 CITY must exist zip optional
                                    If DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Count > 0 Then
                                        ' With no Line2, Line3 fills the street column without a
                                        ' street test.
                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerLine3").Item(0).InnerText.ToString.Trim)
                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If

                                    If DLXMLDoc.GetElementsByTagName("RegOwnerCity").Count > 0 Then
                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerCity").Item(0).InnerText.ToString.Trim)
                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If

                                    If DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Count > 0 Then
                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("RegOwnerZipCode").Item(0).InnerText.ToString.Trim)
                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                    End If

                                    ' The extra column joins Line4 and Line5 in the same " --- "
                                    ' form, or is "N/A" when both are absent.
                                    mstr = ""
                                    If DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("RegOwnerLine4").Item(0).InnerText.ToString.Trim
                                    If DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("RegOwnerLine5").Item(0).InnerText.ToString.Trim
                                    If mstr = "" Then mstr = "N/A"
                                    DETlvwIP.Items(MyIPCount).SubItems.Add(mstr.ToString)

                                End If
                                ' This advances once for the single registered-owner row added in
                                ' any of the three branches above.
                                MyIPCount += 1
                            End If
                        End If
                    Catch ex As Exception
                        ' Logs with the "Parse RO2" tag and rethrows, so the legal-owner row below
                        ' is skipped for this reply.
                        AppendSB("Parse RO2:" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                        Throw ex
                    End Try

                    ' Parse Matches Manual Code for LEGAL OWNER

                    Try
                        ' The legal-owner row is added only when LegalOwnerName has text, so a
                        ' reply can give zero, one or two rows.
                        If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then
                            If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim <> "" Then

                                ' Same layout choice as in the detail path: ti is 3, 2, 3, 1 or 1
                                ' in the same order of tests.
                                If DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Count > 0 Then
                                    If IsValidUSState(DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Item(0).InnerText.ToString.Trim) Then
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then
                                            If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim = "AS TRUSTEE" Then
                                                ' lo name, as trustee, city, st, zip
                                                ti = 3
                                            Else
                                                ' lo name, city, st, zip IF NO AS TRUSTEE
                                                ti = 2
                                            End If
                                        Else
                                            ' lo name, city, st, zip IF NO LINE2
                                            ti = 3
                                        End If
                                    Else
                                        ' no line2 and no line3 straight CSZ: line1 = name
                                        ti = 1
                                    End If
                                Else
                                    ' city found where line3 exists so line2 must be an address line and no CSZ: line1 = name line2 line3(Line4 street addr)
                                    ti = 1
                                End If
                                ' mstr is cleared because it may still hold the registered owner's
                                ' text from the block above.
                                mstr = ""

                                ' Every case adds one row followed by four sub-items. The columns
                                ' are filled from different source lines depending on the layout.
                                Select Case ti
                                    Case 1
                                        ' 1 may represent the company name instead of the owner name
                                        Try
                                            ' In case 1, mstr becomes the legal-owner name, which
                                            ' the branches below use as the row's first column.
                                            If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then mstr = DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim
                                            If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then
                                                ' Parseable 2-3: If the "line-2" is a P.O. Box or begins with a number then assume 2 is street
                                                If IsNumeric(Strings.Left(DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim, 1)) Or DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim.StartsWith("PO") Then
                                                    ' Add legal owner name to ListView or IP Text
                                                    DETlvwIP.Items.Add(mstr)

                                                    ' The first "line-2" is a street address so look for City in the RO city field
                                                    DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim)
                                                    ' City and zip come from LegalOwnerCity and
                                                    ' LegalOwnerZip, with "N/A" for a missing tag.
                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Count > 0 Then
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Item(0).InnerText.ToString.Trim)
                                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If

                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Count > 0 Then
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Item(0).InnerText.ToString.Trim)
                                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                    ' The last column joins Line3 and Line4 with " ---
                                                    ' ", or is "N/A" when neither tag exists.
                                                    mstr = ""
                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim
                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then mstr = mstr & " --- " & DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim
                                                    If mstr = "" Then mstr = "N/A"
                                                    DETlvwIP.Items(MyIPCount).SubItems.Add(mstr.ToString)
                                                Else
                                                    ' 2-3 where 2 is city and no zip and no zip supplied.  CITY cannot be a street address
                                                    mstr = mstr & " / " & DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim
                                                    ' Line2 is joined to the name. Line3 then fills the
                                                    ' street column, and Line4 is placed as it is in the
                                                    ' last column instead of in the " --- " form.
                                                    DETlvwIP.Items.Add(mstr)
                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim)
                                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Count > 0 Then
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Item(0).InnerText.ToString.Trim)
                                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Count > 0 Then
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Item(0).InnerText.ToString.Trim)
                                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                    If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then
                                                        DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim)
                                                    Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                End If
                                            Else
                                                ' there is no second line so this is a private individual so name and CSZ only
                                                DETlvwIP.Items.Add(mstr)
                                                ' With no Line2, the columns are Line3, city, zip
                                                ' and Line4, each "N/A" when missing.
                                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then
                                                    DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim)
                                                Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                If DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Count > 0 Then
                                                    DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerCity").Item(0).InnerText.ToString.Trim)
                                                Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                If DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Count > 0 Then
                                                    DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Item(0).InnerText.ToString.Trim)
                                                Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                                If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then
                                                    DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim)
                                                Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                            End If
                                        Catch ex As Exception
                                            ' Unlike the other handlers, this one shows the error
                                            ' in a message box and continues, and ProcessingPause
                                            ' is raised only while the box is open.
                                            ProcessingPause = True
                                            MsgBox(ti.ToString & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                                            ' Trace with MyIPCount 2: if the failure came before
                                            ' Items.Add, Count is 2, so MyIPCount drops to 1 and
                                            ' the increment below restores 2. If the row was added
                                            ' first, Count is 3, MyIPCount stays 2, and the
                                            ' partial row is counted as 3.
                                            ProcessingPause = False
                                            ' No row was added, so offset the increment below.
                                            If DETlvwIP.Items.Count = MyIPCount Then MyIPCount -= 1
                                        End Try
                                    ' Layout 2 columns are Line2, Line3, zip and Line4. The
                                    ' LegalOwnerCity tag is not shown, and a missing name gives a
                                    ' row titled "N/A".
                                    Case 2
                                        ' name, city, st, zip
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then
                                            DETlvwIP.Items.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items.Add("N/A") : End If
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine2").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If

                                    ' Layout 3 leaves out Line2 and shows Line3, Line4 and zip. A
                                    ' fixed "N/A" fills the fifth column so the row has the same
                                    ' width as the others.
                                    Case 3
                                        ' name, trustee, city, st, zip
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerName").Count > 0 Then
                                            DETlvwIP.Items.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerName").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items.Add("N/A") : End If
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine3").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerLine4").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                        If DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Count > 0 Then
                                            DETlvwIP.Items(MyIPCount).SubItems.Add(DLXMLDoc.GetElementsByTagName("LegalOwnerZip").Item(0).InnerText.ToString.Trim)
                                        Else : DETlvwIP.Items(MyIPCount).SubItems.Add("N/A") : End If
                                        DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                                End Select
                                ' This runs for every layout, because ti is always 1, 2 or 3 at
                                ' this point.
                                MyIPCount += 1
                            End If
                        End If
                    Catch ex As Exception
                        ' Logs with "Parse LO2" and ti, then rethrows, so MyIPCount is not
                        ' advanced for the failed row.
                        AppendSB("Parse LO2: " & ti.ToString & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                        Throw ex
                    End Try
                End If

            Catch ex As Exception
                ' Errors rethrown by the inner handlers pass through here too, so they are logged
                ' twice: first with the section tag, then with "ProcessResponse (2)".
                AppendSB("ProcessResponse (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                ' The exception leaves the method after logging, and MyIPCount keeps whatever
                ' value it reached before the failure.
                Throw ex
            End Try
        End If
    End Sub

End Class
