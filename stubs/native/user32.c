/* Stand-in for the Windows user32.dll functions the program calls. KillTimer: no Windows timer is
   ever set here, so like Windows for an unknown timer it answers FALSE. */
int KillTimer(int hwnd, int id) { return 0; }
