' Stand-in for the outside library DevExpress.XtraReports, which is not to be had here (see README, stubs).
