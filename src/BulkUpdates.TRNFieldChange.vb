Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns a string representing the "Set" part of the SQL Update statement that needs to be run in order to update the rows selected by the user in the search window.
    ''' In practened this is just telling the calling component which field to change and what value to set it to.
    ''' Esectially the first part of a Set A=B, this is just A.
    ''' From here the calling function will create B, verify it for what ever data type it will be, and then either add them together and run an update statement or send it back
    ''' to the user with an updated error message.
    ''' </summary>
    ''' <param name="MyProceed">If the new value is filled out and can be used, returns True, if any problem with the value is found, returns False</param>
    ''' <param name="UpdateDS">Sets if this request is to build the update string by running the SQL Update command against the local dataset or if it is to just be used to verify</param>
    ''' <param name="MyNewValue">This string declared and set in the calling program, Update this line with the value that will be set in the field selected by the user, this value comes from the 3 differnt data entry objects.</param>
    ''' <param name="ReturnIsDate">Returns True when the new value is a date.</param>
    Private Function TRNFieldChange(ByRef MyProceed As Boolean, ByVal UpdateDS As Boolean, ByRef MyNewValue As String, ByRef ReturnIsDate As Boolean) As String

        ' The result is the column name only, and it is empty unless the field is known, a value
        ' was entered and UpdateDS is True. With UpdateDS False this function only sets MyProceed
        ' and leaves MyNewValue as the caller passed it.
        Dim SetString As String = ""
        ' This is reset on every call so a date flag from an earlier call does not carry over to a
        ' text or Yes/No field.
        ReturnIsDate = False

        ' The case labels must match the combo box text exactly, including "END DATE DATE/TIME".
        ' Any text not listed falls to Case Else and is refused.
        Select Case TRNcboSelectField.Text

#Region "String Values"

            Case "START DATE/TIME"

                ' Date fields read the date picker instead of the text box. An empty picker text
                ' counts as no value entered.
                If TRNdtpNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        ' The picker's date goes out as text, without quote marks. ReturnIsDate is
                        ' the only sign that this value is a date and not already-quoted text.
                        MyNewValue = TRNdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        ReturnIsDate = True
                        SetString = "TOW_START"
                    End If
                End If

            Case "END DATE DATE/TIME"

                If TRNdtpNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = TRNdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        ReturnIsDate = True
                        SetString = "TOW_END"
                    End If
                End If

            Case "BILLING NAME"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        ' A single quote inside the text is doubled and the whole value is wrapped
                        ' in single quotes. For example, O'Neil becomes 'O''Neil'. Every text
                        ' field below builds its value the same way.
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "BILLING_NAME"
                    End If
                End If

            Case "COMMENTS"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "COMMENTS"
                    End If
                End If

            Case "COMMISSION"

                ' Commission uses the two radio buttons instead of a typed value. When neither is
                ' checked, no choice has been made.
                If TRNradYes.Checked = False And TRNradNo.Checked = False Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        If TRNradYes.Checked = True Then
                            ' Assigning a Boolean to this String gives the text "True" or "False",
                            ' with no quote marks, unlike the text fields.
                            MyNewValue = True
                        Else
                            MyNewValue = False
                        End If
                        SetString = "COMMISSION"
                    End If
                End If

            Case "COMPANY NAME"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "COMPANY_NAME"
                    End If
                End If

            Case "CONTACT NAME"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "CONTACT_NAME"
                    End If
                End If

            Case "CONTACT PHONE"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "CONTACT_PHONE"
                    End If
                End If

            ' The label says driver but the column set here is EMPLOYEE_CODE.
            Case "DRIVER CODE"

                'Empoyee code is a 3 digit unique number that is entered, validated and aloted to each employee.
                'it needs to be converted to an string data type in SQL with ' marks at the beggining and end wher it is stored as a string in the .mdb file

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "EMPLOYEE_CODE"
                    End If
                End If

            ' The label is DRIVER LICENSE NUMBER, but the column set is VEHICLE_DRIVER_NUMBER.
            Case "DRIVER LICENSE NUMBER"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "VEHICLE_DRIVER_NUMBER"
                    End If
                End If

#End Region

#Region "Pickup Info Entry Fields"

            Case "DROP ADDRESS"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "DROP_ADDRESS"
                    End If
                End If

            Case "DROP CITY"
                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "DROP_CITY"
                    End If
                End If

            Case "DROP LOCATION"
                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "DROP_LOCATION"
                    End If
                End If

            Case "DROP STATE"
                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "DROP_STATE"
                    End If
                End If

            Case "DROP ZIP"
                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "DROP_ZIP"
                    End If
                End If

            Case "INVOICE NUMBER"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        ' This is the only column returned with its table name in front. Every
                        ' other case returns a bare column name.
                        SetString = "tbl_TRANSPORTS.INVOICE_NUMBER"
                    End If
                End If

            Case "PICKUP ADDRESS"
                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "PICKUP_ADDRESS"
                    End If
                End If

            Case "PICKUP CITY"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "PICKUP_CITY"
                    End If
                End If

            Case "PICKUP LOCATION"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "PICKUP_LOCATION"
                    End If
                End If

            Case "PICKUP STATE"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "PICKUP_STATE"
                    End If
                End If

            Case "PICKUP ZIP"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "PICKUP_ZIP"
                    End If
                End If

            Case "PO NUMBER"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "PO_NUMBER"
                    End If
                End If

            Case "TRUCK NUMBER"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "TRUCK_NUMBER"
                    End If
                End If

            Case "VEHICLE COLOR"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "VEHICLE_COLOR"
                    End If
                End If

            Case "VEHICLE LICENSE NUMBER"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "VEHICLE_LICENSE_NUMBER"
                    End If
                End If

            Case "VEHICLE MAKE"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "VEHICLE_MAKE"
                    End If
                End If

            Case "VEHICLE MODEL"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "VEHICLE_MODEL"
                    End If
                End If

            Case "VEHICLE VIN"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "VEHICLE_VIN"
                    End If
                End If

            Case "VEHICLE YEAR"

                If TRNtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS Then
                        MyNewValue = "'" & Replace(TRNtxtNewValue.Text, "'", "''") & "'"
                        SetString = "VEHICLE_YEAR"
                    End If
                End If

#End Region

            ' Nothing is selected in the field list, so there is no column to update.
            Case ""

                MyProceed = False

            Case Else

                MyProceed = False

        End Select

        ' This ensures a column name is never returned together with MyProceed False, even for a
        ' case that sets SetString before it fails its check.
        If MyProceed = False Then
            SetString = ""
        End If

        Return SetString

    End Function


End Class
