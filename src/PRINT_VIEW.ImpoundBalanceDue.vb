Imports System.Math
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

#Region " FilterBalanceDue_IMP "
    ''' <summary>
    ''' Narrows DS_IMP_Print_Data1 to the impound rows that still owe money, ready for printing. The
    ''' hourly, storage and mileage charges and their tax are recomputed from each row's rates by
    ''' state rules; TOTAL_CHARGE and TOTAL_TAX are used as stored. A row is kept only when
    ''' BalanceDue, given PAYMENTS_TOTAL and COLLECTIONS, returns more than 0.005, which is half a
    ''' cent. A balance of 0.005 or less therefore counts as paid, so rounding residue from the
    ''' Single and Double arithmetic does not keep a settled invoice on the list, while 0.006 still
    ''' prints.
    ''' </summary>
    Private Sub FilterBalanceDue_IMP()

        ' Data2 is cleared first so the Merge below gives an exact copy of Data1. Merging into
        ' rows left from an earlier call would add to them, or overwrite them where a primary key
        ' matches.
        DS_IMP_Print_Data2.Clear()
        ' Data2 becomes the source the loop reads from, and Data1 the output it writes to.
        DS_IMP_Print_Data2.Merge(DS_IMP_Print_Data1)
        ' Clearing DS_IMP_Print_Data1 empties every table in it, not only qry_IMPOUND_PRINT_DATA.
        ' So lien rows are put back only for the invoices kept below, and the version data is
        ' filled again after the loop. This must run after the Merge above, or the copy would be
        ' taken from an empty set.
        DS_IMP_Print_Data1.Clear()

        'Set starting record, set record count to use later in the for loop
        BindingContext(DS_IMP_Print_Data2, "qry_IMPOUND_PRINT_DATA").Position = 0
        ' The count is read once. The loop reads only from Data2 and writes only to Data1, so
        ' indexes 0 to KC - 1 stay valid throughout. With an empty table KC is 0, the loop never
        ' runs, and Data1 ends up holding only the version data.
        Dim KC As Integer = BindingContext(DS_IMP_Print_Data2, "qry_IMPOUND_PRINT_DATA").Count
        ' i is only the counter of the For loop below. Each pass reads the typed row
        ' qry_IMPOUND_PRINT_DATA(i) of Data2 by index. The BindingContext position set to 0 above
        ' is never moved, so none of the branches depends on it. KC fixes the upper bound before
        ' any row is copied, and each index from 0 to KC - 1 is visited exactly once, in table
        ' order. Rows therefore reach Data1 in the same relative order they had in Data2, minus
        ' the ones dropped.
        Dim i As Integer = 0

        'Load Liens before for loop
        Select Case TowAdminWA.StateName
            ' The lien tables are loaded once, before the loop, and each row then only runs a
            ' DataTable.Select against them. Only CA and IN read lien rows in the loop. A state
            ' given lien handling below needs a matching case here.
            Case "CA"
                ' The CA branch below runs its Select lookups against
                ' DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA"). Whatever this call leaves in that table,
                ' once, before the loop, is what decides for each invoice whether the lien path
                ' runs. On the lien path, the CA_INF1126_PRINT date comes from there. An invoice
                ' whose lien is not present at this point is treated as having no lien for the
                ' rest of the pass.
                Load_tbl_LIEN_CA()
            ' IN loads its lien table for the same reason as CA. The loop only looks rows up in
            ' DS_tbl_LIEN_IN1 and never reloads it. An IN lien therefore only adds a printed lien
            ' row and never changes the balance arithmetic.
            Case "IN"
                ' The IN branch below looks invoices up in DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").
                ' This call is made with an empty string argument. The per-row lookup itself adds
                ' no filter beyond IN_INVOICE_NUMBER.
                Load_tbl_LIEN_IN("")
            ' FL, TX, WA and all other states work out their balances without a lien table, so
            ' nothing is loaded for them.
            Case Else
        End Select

        'For loop checks the Amount owed vs the amount paid
        For i = 0 To KC - 1

            ' Every case must keep the same call shape: BalanceDue(AmountOfLien(charge, tax,
            ' hourly charge, storage charge, mileage charge, tax rate), payments, collections) >
            ' 0.005. Only the storage-time part differs between states.
            Select Case TowAdminWA.StateName

                ' CA splits each row two ways: whether a lien row exists for the invoice, and
                ' whether CountyName is "SANTA CRUZ". The lien test builds a DataTable.Select
                ' filter from the invoice number. Replace doubles every apostrophe so the value
                ' stays one quoted literal. For example, invoice A'12 becomes CA_INVOICE_NUMBER =
                ' 'A''12' instead of ending the string early. The lookup is run twice on the lien
                ' path, once for the Length test and once for the ImportRow, and both use the same
                ' filter text, so they find the same rows.
                Case "CA"
                    'If lien was generated, get lien info
                    'Otherwise get information from relevant DataSources tables
                    If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & _
                                                         Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER.ToString, "'", "''") & _
                                                         "'").Length > 0 Then

                        'GET Associated lien info
                        DS_tbl_LIEN_CA2.Clear()
                        ' DS_tbl_LIEN_CA2 is cleared just above so that tbl_LIEN_CA(0) below is
                        ' always this invoice's lien, never one left from an earlier row.
                        ' ImportRow copies the row, because a DataRow can belong to only one
                        ' table. If several lien rows share the invoice number, only the first one
                        ' Select returns is used. The Length check above guarantees that index 0
                        ' exists.
                        DS_tbl_LIEN_CA2.tbl_LIEN_CA.ImportRow _
                            (DS_tbl_LIEN_CA1.tbl_LIEN_CA.Select("CA_INVOICE_NUMBER = '" & _
                                                      Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER.ToString, "'", "''") & _
                                                      "'")(0))

                        ' In the Santa Cruz branches the first (taxed) CA_StorageTime call gets
                        ' IMPOUND_END as its second argument. The untaxed call and every other CA
                        ' branch pass IMPOUND_START there, and the rest of the expression is the
                        ' same. The branches are written out separately, so a change to a shared
                        ' term has to be made in all four CA blocks.
                        If TowAdminWA.CountyName = "SANTA CRUZ" Then
                            ' TAX_RATE is a percentage, so /100 turns 8.25 into 0.0825. The second
                            ' AmountOfLien argument is TOTAL_TAX plus that factor applied to the
                            ' hourly, storage and mileage charges. Those same charges are then
                            ' passed untaxed as the third, fourth and fifth arguments. Example:
                            ' TOTAL_TAX 10, hourly rate 50 with 2 hours worked, daily rate 20 with
                            ' 3 storage days, pickup 2.5 x 10 plus drop 3 x 4. That gives charges
                            ' of 100, 60 and 37, and a tax argument of 10 + 197 x 0.0825 =
                            ' 26.2525. The last argument is the raw TAX_RATE (8.25), not the
                            ' factor.
                            If TowAdminWA.BalanceDue( _
                                            TowAdminWA.AmountOfLien( _
                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                                (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                           CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                            CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                            CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                            CDate(DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT), _
                                                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                            + _
                                                            (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                            CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                ), _
                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                           CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                           CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                           CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                           CDate(DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT), _
                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                             CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE), _
                                                CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                                                CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                                                       > 0.005 Then
                                ' The invoice row and its lien row are imported together, and only
                                ' when a balance is due. This way every lien row in Data1 belongs
                                ' to an invoice that is printed.
                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                                ' The lien row is copied from DS_tbl_LIEN_CA2, the single-row copy
                                ' made at the top of this branch, not from DS_tbl_LIEN_CA1.
                                ' DS_tbl_LIEN_CA2 is cleared again when the next invoice that has
                                ' a lien is handled, so the copy has to be taken here, inside the
                                ' same pass. If two Data2 rows carry the same invoice number and
                                ' both are kept, this line runs for each of them with the same
                                ' lien data.
                                DS_IMP_Print_Data1.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA2.tbl_LIEN_CA(0))
                            End If
                        Else
                            ' Outside Santa Cruz, both CA_StorageTime calls take IMPOUND_START as
                            ' their second argument and the lien's CA_INF1126_PRINT date as their
                            ' fourth. The taxed storage term and the untaxed storage argument are
                            ' therefore computed from identical inputs. HoursWorked is still
                            ' called with both IMPOUND_START and IMPOUND_END. Each helper appears
                            ' twice in the expression, once inside the tax sum and once as a plain
                            ' charge, so every TowAdminWA call here runs twice per row. The
                            ' conversions differ by term: CDbl for the hourly and daily rates and
                            ' CSng for mileage rates, distances, PAYMENTS_TOTAL and COLLECTIONS.
                            If TowAdminWA.BalanceDue( _
                                                TowAdminWA.AmountOfLien( _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                                    (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                    TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                               CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                    TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                                CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                                CDate(DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT), _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                                + _
                                                                (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                                CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                    ), _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                    TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                               CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                    TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                               CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                               CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                               CDate(DS_tbl_LIEN_CA2.tbl_LIEN_CA(0).CA_INF1126_PRINT), _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                                 CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE), _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                                                           > 0.005 Then
                                ' Same pairing as the Santa Cruz branch: the invoice and its lien
                                ' row go to Data1together.
                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                                ' This is the same import as in the Santa Cruz branch, and it
                                ' reads the same DS_tbl_LIEN_CA2 row. When the balance is 0.005 or
                                ' less, neither line runs. The copied lien row then simply stays
                                ' in DS_tbl_LIEN_CA2 until the next lien lookup clears it, and it
                                ' never reaches Data1.
                                DS_IMP_Print_Data1.tbl_LIEN_CA.ImportRow(DS_tbl_LIEN_CA2.tbl_LIEN_CA(0))
                            End If
                        End If
                    Else

                        ' No lien exists for this invoice, so the fixed date #1/1/1901# is passed
                        ' where the lien's CA_INF1126_PRINT date goes. No tbl_LIEN_CA row is
                        ' imported, so the invoice prints without lien details.
                        If TowAdminWA.CountyName = "SANTA CRUZ" Then
                            ' The no-lien CA branches never touch DS_tbl_LIEN_CA2, which may still
                            ' hold the lien of an earlier invoice. That is why they pass the
                            ' literal date and do not read tbl_LIEN_CA(0). A VB date literal is
                            ' always month/day/year, so #1/1/1901# means January 1 in every
                            ' culture. As in the Santa Cruz lien branch, only the first
                            ' CA_StorageTime call gets IMPOUND_END; the untaxed one gets
                            ' IMPOUND_START.
                            If TowAdminWA.BalanceDue( _
                                                TowAdminWA.AmountOfLien( _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                                    (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                    TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                               CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                    TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                                CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                                #1/1/1901#, _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                                + _
                                                                (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                                CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                    ), _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                   TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                              CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                                                   CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                   TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                              CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                              CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                              #1/1/1901#, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                   CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                               CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE), _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                                                           > 0.005 Then
                                ' With no lien row for this invoice, only the impound row is
                                ' imported.
                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                            End If
                        Else
                            ' This branch matches the non-Santa Cruz lien branch except for the
                            ' fourth CA_StorageTime argument, which is the fixed date here. The
                            ' CSng conversions mean PAYMENTS_TOTAL and COLLECTIONS reach
                            ' BalanceDue as Single values. A Single keeps about seven significant
                            ' digits, so a payment of 12345.67 is held to within about a
                            ' thousandth. That is finer than the 0.005 threshold.
                            If TowAdminWA.BalanceDue( _
                                                  TowAdminWA.AmountOfLien( _
                                                  DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                                  (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                                  CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                  TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                             CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                             DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                                  CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                  TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                              CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                              CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                              #1/1/1901#, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                              DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                              + _
                                                              (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                              CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                  ), _
                                                  CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                                  TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                             CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                             DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                                                  CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                                  TowAdminWA.CA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                             CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                             CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                             #1/1/1901#, _
                                                             DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                             DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                             DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                             DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                  CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                              CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE) _
                                                   , CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                                                   CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                                                  > 0.005 Then
                                ' Only the impound row is copied. Data1.tbl_LIEN_CA therefore gets
                                ' nothing for this invoice, which matches the branch's finding
                                ' that no lien row exists for it.
                                DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                            End If
                        End If
                    End If

                ' FL, IN and TX do not multiply the daily rate here. The storage time,
                ' AGENCY_DAILY_RATE and IMPOUND_END as a string go to StorageDue. That result is
                ' both taxed and passed as the storage charge. The StorageTime call in these
                ' states takes IMPOUND_START.
                Case "FL"

                    ' FL reads no lien table and has no county split, so a single expression
                    ' decides every FL row. FL_StorageTime gets IMPOUND_START together with the
                    ' salvage value, REMOVE_STORAGE, RELEASE_DATE, AUCTION_DATE and licence state.
                    ' Its result goes to StorageDue with the daily rate and IMPOUND_END converted
                    ' by CStr. Example, with TAX_RATE 0: every TAX_RATE / 100 factor is 0, so the
                    ' tax argument collapses to TOTAL_TAX alone, while the hourly, storage and
                    ' mileage charges are still passed untaxed.
                    If TowAdminWA.BalanceDue( _
                                        TowAdminWA.AmountOfLien( _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                        (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                        TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                        TowAdminWA.StorageDue( _
                                        TowAdminWA.FL_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                    CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                                    CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                    + _
                                                    (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                        ), _
                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                        TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                        TowAdminWA.StorageDue( _
                                       TowAdminWA.FL_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                   CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                                   CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)), _
                                                       CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * _
                                                       CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                       CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * _
                                                       CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                       DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE) _
                            , CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                            CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                      > 0.005 Then
                        ' FL adds only the impound row. Nothing is imported into either lien table
                        ' of Data1 for FL invoices.
                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                    End If

                ' In IN the balance expression is the same in both branches, so a lien never
                ' changes which invoices are kept. The lookup only decides whether a lien row is
                ' printed with the invoice.
                Case "IN"

                    'If lien was generated, get lien info
                    'Otherwise get information from relevant DataSources tables
                    If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & _
                                                          Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER.ToString, "'", "''") & _
                                                          "'").Length > 0 Then

                        'GET Associated lien
                        DS_tbl_LIEN_IN2.Clear()
                        ' DS_tbl_LIEN_IN2 is cleared first so that tbl_LIEN_IN(0) is this
                        ' invoice's lien. With duplicate invoice numbers only the first Select
                        ' match is used.
                        DS_tbl_LIEN_IN2.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN1.tbl_LIEN_IN.Select("IN_INVOICE_NUMBER = '" & _
                                                                                       Replace(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER.ToString, "'", "''") & _
                                                                                       "'")(0))
                        ' The lien row has already been copied into DS_tbl_LIEN_IN2 before this
                        ' test, whatever its outcome. IN_StorageTime takes the same kind of
                        ' arguments as FL_StorageTime, and no lien field appears in the
                        ' expression. This is why the lien and no-lien IN branches compute the
                        ' same balance. The storage charge reaches AmountOfLien through
                        ' StorageDue, with the daily rate and IMPOUND_END as text, rather than as
                        ' daily rate times storage time.
                        If TowAdminWA.BalanceDue( _
                                            TowAdminWA.AmountOfLien( _
                                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                            (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                            CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                            TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                       CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                       DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                            TowAdminWA.StorageDue( _
                                            TowAdminWA.IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                        CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                                        CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                        + _
                                                        (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                            ), _
                                            CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                            TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                       CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                       DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                                            TowAdminWA.StorageDue( _
                                            TowAdminWA.IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                        CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                                        CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)) _
                                                        , CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE _
                                                                          ), _
                                                     CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                                                     CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                                         > 0.005 Then
                            ' The invoice row is imported first and its lien row second, both from
                            ' the copies of this pass. If the balance test fails, neither is
                            ' imported, so the two IN tables in Data1 grow together.
                            DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                            ' The lien row is imported only when its invoice is kept, so no IN
                            ' lien appears without its invoice.
                            DS_IMP_Print_Data1.tbl_LIEN_IN.ImportRow(DS_tbl_LIEN_IN2.tbl_LIEN_IN(0))
                        End If
                    Else
                        ' Same balance as the lien branch above; the only difference is that no
                        ' tbl_LIEN_IN row is imported.
                        If TowAdminWA.BalanceDue( _
                                            TowAdminWA.AmountOfLien( _
                                            DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                            (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                            CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                            TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                       CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                       DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                            TowAdminWA.StorageDue( _
                                            TowAdminWA.IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                        CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                                        CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                        + _
                                                        (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                            ), _
                                            CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                            TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                       CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                       DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                                            TowAdminWA.StorageDue( _
                                            TowAdminWA.IN_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                        CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                                        CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)) _
                                            , CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                            CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE _
                                                              ), _
                                              CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                                              CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                               > 0.005 Then
                            ' Only the impound row is imported, and no lien row goes with it.
                            ' Data1.tbl_LIEN_IN gets rows only from the lien branch above.
                            DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                        End If
                    End If

                ' Same pattern as FL, with TX_StorageTime supplying the storage time to
                ' StorageDue.
                Case "TX"

                    ' TX has the same shape as FL: TX_StorageTime, given IMPOUND_START and the
                    ' same other fields, feeds StorageDue. No lien table is loaded for TX, so
                    ' there is no lien branch. Example: with StorageDue returning 60, an hourly
                    ' charge of 100, mileage of 37, TOTAL_TAX 10 and TAX_RATE 8.25, the tax
                    ' argument is 10 + 197 x 0.0825 = 26.2525. The storage argument is the same
                    ' 60, untaxed.
                    If TowAdminWA.BalanceDue( _
                                    TowAdminWA.AmountOfLien( _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                    (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                    CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                    TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                               CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                               DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                    TowAdminWA.StorageDue( _
                                    TowAdminWA.TX_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                                CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                                CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                + _
                                                (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                        ), _
                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                        TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                        TowAdminWA.StorageDue( _
                            TowAdminWA.TX_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                        CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).SALVAGE_VALUE), _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).VEHICLE_LICENSE_STATE, False, FooBarDate), _
                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE), _
                                        CStr(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END)) _
                                        , CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                           DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE _
                                                          ), _
                                          CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                                          CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                           > 0.005 Then
                        ' TX imports only the impound row, with no lien row.
                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                    End If

                ' WA passes AVR_RETURNED and NO_STORAGE_LIMIT to WA_StorageTime instead of the
                ' salvage value and licence state. As in CA, it multiplies AGENCY_DAILY_RATE by
                ' the result directly. Both of its storage-time calls use IMPOUND_END.
                Case "WA"

                    ' WA_StorageTime receives AVR_RETURNED and NO_STORAGE_LIMIT exactly as stored,
                    ' with no conversion. The CA, FL, IN and TX storage-time calls, by contrast,
                    ' pass the salvage value through CDbl. Example: a daily rate of 20 with a
                    ' storage time of 3 gives a storage charge of 60. At TAX_RATE 8.25, that adds
                    ' 60 x 0.0825 = 4.95 to the tax argument, and 60 is passed untaxed as the
                    ' storage charge.
                    If TowAdminWA.BalanceDue( _
                                        TowAdminWA.AmountOfLien( _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                        (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                        TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                        TowAdminWA.WA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                    CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AVR_RETURNED, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).NO_STORAGE_LIMIT, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                    + _
                                                    (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                        ), _
                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                        TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                        TowAdminWA.WA_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AVR_RETURNED, _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).NO_STORAGE_LIMIT, False, FooBarDate), _
                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                   CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE), _
                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                       > 0.005 Then
                        ' WA imports only the impound row. No lien table is read or written for
                        ' WA.
                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                    End If

                ' Any StateName not listed above ends up here, including an empty one.
                ' Default_StorageTime takes neither salvage value nor licence state, and both of
                ' its calls use IMPOUND_END.
                Case Else

                    ' Default_StorageTime receives only the invoice number, IMPOUND_END,
                    ' REMOVE_STORAGE, RELEASE_DATE, AUCTION_DATE, False and FooBarDate. The charge
                    ' is its result times AGENCY_DAILY_RATE, as in CA and WA. Every state branch
                    ' passes False and FooBarDate as the last two storage-time arguments, so a
                    ' change to those must be repeated in each of them.
                    If TowAdminWA.BalanceDue( _
                                        TowAdminWA.AmountOfLien( _
                                        DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_CHARGE, _
                                        (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TOTAL_TAX + _
                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                                        TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) + _
                                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                                        TowAdminWA.Default_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                                    CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, False, FooBarDate) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                                                    + _
                                                    (CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                                    CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE)) * (DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE / 100) _
                        ), _
                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_HOURLY_RATE) * _
                        TowAdminWA.HoursWorked(CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_START), _
                                   CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                   DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_FLAT), _
                        CDbl(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AGENCY_DAILY_RATE) * _
                        TowAdminWA.Default_StorageTime(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).INVOICE_NUMBER, _
                                    CDate(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).IMPOUND_END), _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).REMOVE_STORAGE, _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).RELEASE_DATE, _
                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).AUCTION_DATE, False, FooBarDate), _
                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PICKUP_DISTANCE) + _
                                   CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_RATE) * CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).DROP_DISTANCE), _
                                                    DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).TAX_RATE), _
                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).PAYMENTS_TOTAL), _
                        CSng(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i).COLLECTIONS)) _
                       > 0.005 Then
                        ' This is the last place a row can enter Data1's qry_IMPOUND_PRINT_DATA.
                        ' Once the loop ends, that table holds exactly the rows whose balance
                        ' exceeded 0.005, in their original order, and only the version fill
                        ' follows.
                        DS_IMP_Print_Data1.qry_IMPOUND_PRINT_DATA.ImportRow(DS_IMP_Print_Data2.qry_IMPOUND_PRINT_DATA(i))
                    End If

            End Select
        Next
        'Merge values for version print data
        DA_tbl_VERSIONS.Fill(DS_IMP_Print_Data1)

    End Sub
#End Region

End Class
