' Stand-in for the outside library Chilkat, which is not to be had here (see README, stubs).
