Partial Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Public WithEvents HotspotLabel01 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel02 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel03 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel04 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel05 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel06 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel07 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel08 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel09 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel10 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel11 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel12 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel13 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel14 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel15 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel16 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel17 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel18 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel19 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel20 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel21 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel22 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel23 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel24 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel25 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel26 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel27 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel28 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel29 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel30 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel31 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel32 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel33 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel34 As System.Windows.Forms.Label
    Public WithEvents EditLabel As System.Windows.Forms.Label
    Public WithEvents HotspotLabel36 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel37 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel38 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel39 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel40 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel41 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel42 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel43 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel44 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel45 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel46 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel47 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel48 As System.Windows.Forms.Label
    Public WithEvents HotspotLabel49 As System.Windows.Forms.Label
End Class
