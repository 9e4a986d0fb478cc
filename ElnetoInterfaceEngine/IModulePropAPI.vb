''' <summary>
''' The contract between the host and a module's property page. The host hands itself to the page
''' with SetHost, asks whether there are unsaved changes with Dirty, and calls Apply to save them.
''' </summary>
Public Interface IModulePropAPI

    ' The host passes itself in; the page keeps it late-bound.
    Sub SetHost(ByRef theHost As Object)

    ' True while the page holds changes that Apply has not saved yet.
    ReadOnly Property Dirty As Boolean

    ' Turns the page's controls on or off.
    WriteOnly Property Enabled As Boolean

    ' Saves the page's current values.
    Sub Apply()

    ' Fills the page from the stored values.
    Sub LoadValues()

    ' A message from the host, with its data; the page answers with a string.
    Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String

End Interface
