Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    Friend WithEvents parView16 As bcView
    Friend WithEvents parView17 As bcView
    Friend WithEvents parView18 As bcView
    Friend WithEvents parView19 As bcView
    Friend WithEvents parView20 As bcView
    Friend WithEvents metView1 As bcView
    Friend WithEvents metView2 As bcView
    Friend WithEvents metView3 As bcView
    Friend WithEvents metView4 As bcView
    Friend WithEvents metView5 As bcView
    Friend WithEvents metView6 As bcView
    Friend WithEvents metView7 As bcView
    Friend WithEvents metView8 As bcView
    Friend WithEvents metView9 As bcView
    Friend WithEvents metView10 As bcView
    Friend WithEvents metView11 As bcView
    Friend WithEvents metView12 As bcView
    Friend WithEvents metView13 As bcView
    Friend WithEvents metView14 As bcView
    Friend WithEvents metView15 As bcView
    Friend WithEvents metView16 As bcView
    Friend WithEvents metView17 As bcView
    Friend WithEvents metView18 As bcView
    Friend WithEvents metView19 As bcView
    Friend WithEvents metView20 As bcView
    Friend WithEvents _tagViewFaults As bcView
    Friend WithEvents _tagViewEvents As bcView
    Friend WithEvents ListViewA As bcView
    Friend WithEvents ListViewB As bcView
    Friend WithEvents ListViewC As bcView
    Friend WithEvents ListFaultsA As bcView
    Friend WithEvents ListFaultsB As bcView
    Friend WithEvents ListFaultsC As bcView
    Friend WithEvents ListViewLayout As bcView
End Class
