''' <summary>
''' Declares native functions of ColorGuidance.dll; the library is loaded only when one is first
''' called, so a missing file fails at that call, not at startup.
''' </summary>
Module ColorGuid

    '=============================================================================
    'ColorGuidance.dll
    '=============================================================================
    Public Declare Function GetColorGuidanceID Lib "ColorGuidance.dll" _
  (ByVal iCard As Integer, _
  ByVal iRfTemp As Integer, _
  ByVal iRfFrontVelocity As Integer, _
  ByVal iRfBackVelocity As Integer, _
  ByVal iCfTemp As Integer, _
  ByVal iCfVelocity As Integer) As Integer

    ''' <summary>
    ''' Colour codes come back through the three ByRef arguments.
    ''' </summary>
    Public Declare Function GetGuidanceColorCode Lib "ColorGuidance.dll" _
    (ByVal iGid As Integer, _
    ByRef iFrontColor As Integer, _
    ByRef iBackColor As Integer, _
    ByRef iCardFixColor As Integer) As Integer

End Module
