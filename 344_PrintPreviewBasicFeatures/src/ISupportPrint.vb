''' <summary>
''' Any printable view implements this so preview and printing share one document.
''' </summary>
Public Interface ISupportPrint

    ''' <summary>
    ''' Returns a reference to the PrintDocument object to print from.
    ''' </summary>
    ReadOnly Property PrintDocument() As System.Drawing.Printing.PrintDocument

End Interface
