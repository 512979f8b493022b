' Stand-in for the outside library DevExpress.XtraGrid, which is not to be had here (see README, stubs).
