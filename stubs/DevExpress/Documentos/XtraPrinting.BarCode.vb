' Stand-in for DevExpress: the types of DevExpress.XtraPrinting.BarCode that the program uses (stored only).
Namespace DevExpress.XtraPrinting.BarCode

    Partial Public Class QRCodeGenerator
        Public Property Version As QRCodeVersion
    End Class

    Public Enum QRCodeVersion
        [AutoVersion]
        Version1
    End Enum

End Namespace
