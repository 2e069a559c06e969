''' <summary>
''' Dodatni list EUR-CN: iste rubrike kao dodatni list CT-2.
''' </summary>
Public Class clsEURCNBIS
    Inherits clsCT2BIS
End Class
