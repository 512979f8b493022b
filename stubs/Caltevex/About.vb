' Stand-in for the outside library Caltevex, which is not to be had here (see README, stubs).
