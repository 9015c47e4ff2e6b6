Imports DevExpress.XtraBars.FluentDesignSystem
Imports DevExpress.XtraBars.ToolbarForm
Imports System.Xml

Module CommonBAS

    Private Const abc = "02346789ABDEFGHKLMNOPQRSTVWXY"
    Public m_connConexiones As String = "\Conexiones.xml"

    Public Function GenerateID(Optional ByVal sPrefix As String = "DAT", Optional ByVal vDataSeed As String = "4") As String
        Dim cod As String
        Dim nPosLetra As Single
        Dim nRonda As Single
        nRonda = 0
Repetir:
        Randomize()
        nPosLetra = Int(Rnd() * Len(abc) + 1)
        ' Positions 1 to Len(abc) cover the whole alphabet, so Mid always returns a character
        ' and every round adds a letter.
        cod = vDataSeed & Mid(abc, CInt(nPosLetra), 1)
        vDataSeed = cod & CStr(Int(Rnd() * 23 + 6))

        nRonda = nRonda + 1
        ' Runs five rounds in all.
        If nRonda <= 4 Then GoTo Repetir
        If sPrefix <> Nothing Then
            vDataSeed = Left(UCase(sPrefix), 3) + vDataSeed
        End If
        Return vDataSeed
    End Function


End Module
