' Stand-in for the outside library DevExpress.XtraBars, which is not to be had here (see README, stubs).
