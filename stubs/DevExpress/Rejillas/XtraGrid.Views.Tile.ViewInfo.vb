' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Views.Tile.ViewInfo that the program uses (tile hit testing).
Namespace DevExpress.XtraGrid.Views.Tile.ViewInfo

    Public Class TileViewHitInfo
        Public Property HitTest As DevExpress.XtraEditors.TileControlHitTest
        Public Property RowHandle As Integer
    End Class

End Namespace
