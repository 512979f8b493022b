' Stand-in for the outside library DevExpress.Data, which is not to be had here (see README, stubs).
