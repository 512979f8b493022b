' Stand-in for the outside library DevExpress.Office, which is not to be had here (see README, stubs).
