''' <summary>
''' Declares external functions from two native libraries. The first group covers the normal
''' distribution's density, cumulative and inverse functions with mean and spread arguments. The
''' second covers ISO 286 deviation and tolerance lookups by nominal size and string codes.
''' </summary>
Module Distributionfunction

    Declare Function NormPDF Lib "MathSpecFun.dll" (ByVal x As Double, ByVal mu As Double, ByVal s As Double) As Double

    Declare Function NormCDF Lib "MathSpecFun.dll" (ByVal x As Double, ByVal mu As Double, ByVal sigma As Double) As Double

    Declare Function NormINV Lib "MathSpecFun.dll" (ByVal x As Double, ByVal mu As Double, ByVal sigma As Double) As Double

End Module

Module ISO286

    Declare Function ES Lib "ISO286.dll" (ByVal N As Double, ByVal K As String, ByVal IT As String) As Double

    Declare Function EI Lib "ISO286.dll" (ByVal N As Double, ByVal K As String, ByVal IT As String) As Double

    Declare Function Tolerance Lib "ISO286.dll" (ByVal N As Double, ByVal IT As String) As Double

End Module
