''' <summary>
''' The host's engine, as a property page sees it through the host's engine member. Pages only
''' hold on to it, so it has no members here.
''' </summary>
Public Interface IEngineAPI

End Interface
