' Stand-in for the outside library DevExpress.Utils, which is not to be had here (see README, stubs).
