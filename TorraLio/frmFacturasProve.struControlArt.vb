' Defines a private value type, copied on assignment, grouping two Single amounts and three
' Boolean flags for the form.
Option Explicit On

Imports DevExpress.XtraEditors

Partial Public Class frmFacturasProve
    Inherits XtraForm

    Private Structure struControlArt
        Dim nStock As Single
        Dim nPrecioReal As Single
        Dim bNoAplicarCoef As Boolean
        Dim bCoeficientePorUno As Boolean
        Dim bNoControlDispo As Boolean
    End Structure

End Class
