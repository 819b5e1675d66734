''' <summary>
''' Module whose Main entry point contains no statements.
''' </summary>
Module Proves

    Sub main()

    End Sub

End Module
