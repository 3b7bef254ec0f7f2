' Upgrades the program's database schema and data to the current release, based on the version
' string of the previously installed copy. UpdateTables opens the shared OleDbConnection1, runs
' the one upgrade step that matches that version, and optionally rebuilds views. It always leaves
' the connection closed when it finishes. It reports progress on ProgressBar1 through
' MyUpdateProgressBar, and writes status and error text through AppendSB followed by LocalLogGSB
' or LogGSB. Two ByRef flags tell the caller whether database objects were rebuilt and whether
' agent migration is still needed.
Imports System.Data.OleDb
Imports System.Diagnostics.FileVersionInfo
Imports System.Reflection.Assembly
Imports System.Windows.Forms.Application
Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Update Tables"
    ''' <summary>
    ''' parMyCurrentVersion must match a Case label exactly. A string with extra spaces or a
    ''' different padding falls through to Case Else. parUpdateObjects and parMigrateAgent are
    ''' outputs only; whatever the caller passes in is ignored.
    ''' </summary>
    Private Sub UpdateTables(ByRef parUpdateObjects As Boolean, ByRef parMigrateAgent As Boolean, ByVal parMyCurrentVersion As String)
        ' Both flags are cleared first, so a failing Update_ call leaves them False. The flags are
        ' set only after the update returns.
        parUpdateObjects = False
        parMigrateAgent = False
        ' The Finally block closes the connection even if an update or CreateViews throws.
        Try
            ' Opens the connection only when it is closed, so a connection the caller already
            ' opened is reused rather than reopened.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            Select Case parMyCurrentVersion
                ' Versions in this case need no upgrade. Nothing runs, both flags stay False, and
                ' CreateViews is skipped.
                Case "4.172.45", "4.172.045"
                ' Each version is listed twice, with the patch number both unpadded and
                ' zero-padded. For example, "4.171.44" and "4.171.044" both reach Update_4_171_44.
                Case "4.171.44", "4.171.044"
                    ' The bar is reset to 1 before MyUpdateProgressBar is given the step name.
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_171_44")
                    Update_4_171_44()
                    ' Versions 4.169 through 4.171 set parUpdateObjects to False, so views are not
                    ' recreated for them.
                    parUpdateObjects = False
                Case "4.170.43", "4.170.043"
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_170_43")
                    Update_4_170_43()
                    parUpdateObjects = False
                Case "4.169.42", "4.169.042"
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_169_42")
                    Update_4_169_42()
                    parUpdateObjects = False
                Case "4.168.41", "4.168.041"
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_168_41")
                    Update_4_168_41()
                    ' From 4.168.41 down, parUpdateObjects is True, so CreateViews runs after the
                    ' update while the connection is still open.
                    parUpdateObjects = True
                Case "4.167.40", "4.167.040"
                    ' From 4.167.40 and older, CreateTables runs before the versioned update. Any
                    ' tables the update relies on are created first.
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_167_40")
                    Update_4_167_40()
                    parUpdateObjects = True
                Case "4.166.39", "4.166.039"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_166_39")
                    Update_4_166_39()
                    parUpdateObjects = True
                Case "4.165.38", "4.165.038"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_165_38")
                    Update_4_165_38()
                    parUpdateObjects = True
                Case "4.164.37", "4.164.037"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_164_37")
                    Update_4_164_37()
                    parUpdateObjects = True
                Case "4.163.36", "4.163.036"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_163_36")
                    Update_4_163_36()
                    parUpdateObjects = True
                Case "4.162.35", "4.162.035"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_162_35")
                    Update_4_162_35()
                    parUpdateObjects = True
                Case "4.161.34", "4.161.034"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_161_34")
                    Update_4_161_34()
                    parUpdateObjects = True
                Case "4.160.33", "4.160.033"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_160_33")
                    Update_4_160_33()
                    parUpdateObjects = True
                Case "4.159.32", "4.159.032"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_159_32")
                    Update_4_159_32()
                    parUpdateObjects = True
                Case "4.158.31", "4.158.031"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_158_31")
                    Update_4_158_31()
                    parUpdateObjects = True
                Case "4.157.30", "4.157.030"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_157_30")
                    Update_4_157_30()
                    parUpdateObjects = True
                Case "4.156.29", "4.156.029"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_156_29")
                    Update_4_156_29()
                    parUpdateObjects = True
                Case "4.155.28", "4.155.028"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_155_28")
                    Update_4_155_28()
                    parUpdateObjects = True
                Case "4.154.27", "4.154.027"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_154_27")
                    Update_4_154_27()
                    parUpdateObjects = True
                Case "4.153.26", "4.153.026"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_153_26")
                    Update_4_153_26()
                    parUpdateObjects = True
                ' Neighbouring releases are grouped here. For example, both 4.151.24 and 4.152.25
                ' run Update_4_152_25.
                Case "4.151.24", "4.151.024", "4.152.25", "4.152.025"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_152_25")
                    Update_4_152_25()
                    parUpdateObjects = True
                Case "4.150.22", "4.150.022", "4.150.23", "4.150.023"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_150_23")
                    Update_4_150_23()
                    parUpdateObjects = True
                Case "4.149.21", "4.149.021"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_149_21")
                    Update_4_149_21()
                    parUpdateObjects = True
                Case "4.148.20", "4.148.020"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_148_20")
                    Update_4_148_20()
                    parUpdateObjects = True
                Case "4.147.19", "4.147.019"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_147_19")
                    Update_4_147_19()
                    parUpdateObjects = True
                Case "4.146.18", "4.146.018"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_146_18")
                    Update_4_146_18()
                    parUpdateObjects = True
                ' Patch 16 and patch 17 of 4.145 share one step. Patch 15 has its own case below.
                Case "4.145.16", "4.145.016", "4.145.17", "4.145.017"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_145_17")
                    Update_4_145_17()
                    parUpdateObjects = True
                Case "4.145.15", "4.145.015"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_145_15")
                    Update_4_145_15()
                    parUpdateObjects = True
                ' Both 4.144.14 and 4.145.14 run Update_4_145_14.
                Case "4.144.14", "4.144.014", "4.145.14", "4.145.014"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_145_14")
                    Update_4_145_14()
                    parUpdateObjects = True
                Case "4.144.13", "4.144.013"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_144_13")
                    Update_4_144_13()
                    parUpdateObjects = True
                ' From this group down, 4.138 through 4.142, parMigrateAgent is also set True.
                ' This asks the caller to run the agent migration.
                Case "4.141.10", "4.141.010", "4.141.11", "4.141.011", "4.141.12", "4.141.012", "4.142.12", "4.142.012"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_141_12")
                    Update_4_141_12()
                    parMigrateAgent = True
                    parUpdateObjects = True
                Case "4.140.9", "4.140.09", "4.140.009"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_140_9")
                    Update_4_140_9()
                    parMigrateAgent = True
                    parUpdateObjects = True
                Case "4.139.8", "4.139.08", "4.139.008"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_139_8")
                    Update_4_139_8()
                    parMigrateAgent = True
                    parUpdateObjects = True
                ' This is the oldest path recognised. Case Else reuses it.
                Case "4.138.6", "4.138.06", "4.138.006", "4.138.7", "4.138.07", "4.138.007"
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_138_7")
                    Update_4_138_7()
                    parMigrateAgent = True
                    parUpdateObjects = True
                ' For an unrecognised version, the code falls back to the full path from the
                ' oldest known step rather than aborting.
                Case Else
                    ' The prompt is skipped while TAClosing is set, so the fallback runs without
                    ' user interaction during shutdown.
                    If Not TAClosing Then
                        ' Both pause flags are raised around the modal MsgBox and lowered
                        ' afterwards. This holds splash and processing activity while the dialog
                        ' is open.
                        SplashPause = True
                        ProcessingPause = True
                        MsgBox("The Tow Administrator could not determine a proper upgrade path for your previous version. Please contact VENDORSUPPORT with the following version number: " & parMyCurrentVersion & vbCrLf & vbCrLf & "The Tow Administrator will attempt a full update from the earliest known upgrade version")
                        ProcessingPause = False
                        SplashPause = False
                    End If
                    ' The unknown-version event is logged locally through AppendSB and LocalLogGSB
                    ' before the fallback update starts.
                    AppendSB("UKNOWN VERSION - EXECUTING FULL UPDATE")
                    LocalLogGSB()
                    CreateTables()
                    ProgressBar1.Value = 1
                    MyUpdateProgressBar("Update_4_138_7")
                    Update_4_138_7()
                    ' Unlike the matched cases, agent migration is requested only when not
                    ' closing. parUpdateObjects is set True regardless.
                    If Not TAClosing Then parMigrateAgent = True
                    parUpdateObjects = True
            End Select
            ' CreateViews runs inside the Try, on the same open connection. If it throws, the
            ' error is handled below, but parUpdateObjects has already been set and stays True for
            ' the caller.
            If parUpdateObjects = True Then
                CreateViews()
            End If
        Catch ex As Exception
            ' The form name, exception message and stack trace are buffered through AppendSB, then
            ' written out by LogGSB.
            AppendSB(Me.Name.ToString + ": " + "UpdateTables")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' ProcessingPause is held for the length of the error dialog. The exception is not
            ' rethrown, so the caller continues with whatever flags were set before the failure.
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString + " Error")
            ProcessingPause = False

        Finally
            ' The connection is closed only if it is open. This runs on success and failure alike,
            ' so even a connection the caller opened beforehand is closed on exit.
            If OleDbConnection1.State = ConnectionState.Open Then OleDbConnection1.Close()
        End Try
    End Sub

#End Region 'Update Tables
End Class
