' Stand-in for the outside library DevExpress.XtraScheduler, which is not to be had here (see README, stubs).
