Public Structure TipoInformes
    Public sNombreReport As String
    Public Sql As String
    Public sGroupBy As String
    Public sDescripcion As String
    Public sGrupo As String
    Public sOrderBy As String
    Public bFormato As Boolean
End Structure

Public Structure TipoInfoEfe
    Public Informe() As String
    Public strFiltro() As String
    Public strFiltroSql() As String
End Structure

Public Structure TipoInfoClasi
    Public IdInforme() As String
    Public NombreInforme() As String
    Public TablaCampo() As String
    Public CampoReal() As String
    Public CampoAlias() As String
    Public TipoCampo() As String
End Structure
