/* Stand-in for Windows' User32.dll, which Linux lacks: the two calls that Form1 declares, where a
   registration succeeds. Built on non-Windows machines into libUser32.so beside Search.exe, where
   Mono looks for User32.dll. The hotkeys' messages are Windows' part and don't come from here. */
int RegisterHotKey(void *hwnd, int id, int fsModifiers, int vk) { return 1; }
int UnregisterHotKey(void *hwnd, int id) { return 1; }
