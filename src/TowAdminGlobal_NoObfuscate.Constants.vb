Partial Module TowAdminGlobal_NoObfuscate

    ' Text pieces the PDF form filling compares with and appends (TowAdminGlobal_NoObfuscate.14.vb):
    ' "." is the placeholder that NULL cleanup stores in an empty text column.
    Friend Const STRING_EMPTY As String = ""
    Friend Const STRING_PERIOD As String = "."
    Friend Const STRING_SPACE As String = " "

End Module
