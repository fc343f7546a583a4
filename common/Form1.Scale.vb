''' <summary>
''' The old-layout forms (002, 003, 014) hold the Scale tab's point-count slider, graph and warning
''' label under other names than 015; 015's UpdateSTrack_ScaleValues and ValidateAndShowLinear
''' (015 Form1.Linearisation.vb) reach them through these.
''' </summary>
Partial Public Class Form1

    Friend ReadOnly Property Track_Scale_NoDataPnts As TrackBar
        Get
            Return TrackBar10
        End Get
    End Property

    Friend ReadOnly Property Panel_Scale_Lin_Graph As Panel
        Get
            Return Panel5
        End Get
    End Property

    Friend ReadOnly Property Lab_Scale_Lin_Warning As Label
        Get
            Return Label75
        End Get
    End Property

End Class
