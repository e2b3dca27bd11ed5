#Region "FormattedTextEditorElement Enumerations"
''' <summary>
''' Enumeration for the Format
''' </summary>
Public Enum FormatType
    ''' <summary>
    ''' Zero, so an unassigned FormatType value means Currency.
    ''' </summary>
    Currency = 0
    Percent = 1
End Enum
#End Region ' FormattedTextEditorElement Enumerations
