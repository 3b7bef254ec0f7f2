''' <summary>
''' Version, licence and registration values shared across the program. The three version numbers
''' are set here in code, not read from settings or the database.
''' </summary>
Module TowAdminCo
	Friend MajorVer As Integer = 4	                                    'DO NOT CHANGE THIS VALUE UNLESS DIRECTED TO. DOING SO MAY HAVE ADVERSE EFFECTS.
	Friend DBVer As Integer = 172	                                    'DO NOT CHANGE THIS VALUE UNLESS DIRECTED TO. DOING SO MAY HAVE ADVERSE EFFECTS.
	Friend AppVer As Integer = 45	                                    'DO NOT CHANGE THIS VALUE UNLESS DIRECTED TO. DOING SO MAY HAVE ADVERSE EFFECTS.
    Friend CompanyCount As Integer                                      '* Number of companies registered - will be 0 (no company information registered) to 5 company name is at each level
    ''' <summary>
    ''' There is one name per level, CompanyName1 to CompanyName5, so CompanyCount has no name to
    ''' match above 5.
    ''' </summary>
    Friend CompanyName1 As String                                       'The private label or distributor name for Level 1 (TowAdmin)
    Friend CompanyName2 As String                                       'The private label or distributor name for Level 2 (TowAdmin Office)
    Friend CompanyName3 As String                                       'The private label or distributor name for Level 3 (TowAdmin Dispatch)
    Friend CompanyName4 As String                                       'The private label or distributor name for Level 4 (TowAdmin DMS)
    Friend CompanyName5 As String                                       'The private label or distributor name for Level 5 (TowAdmin Express)
    ''' <summary>
    ''' These three keep what was entered at first registration and are not refreshed here.
    ''' </summary>
    Friend RegCoPhone As String                                         'The customer phone number from inital registration
    Friend RegCoCity As String                                          'The customer city from inital registration
    Friend RegCoState As String                                         'The 2 state initials from inital registration
	Friend AppBuildDate As DateTime			                            'Used when check program code for updates.

End Module
