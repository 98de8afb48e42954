/* Stand-in for the two User32.dll functions that Main declares, built as libuser32.so and mapped
   by the dllmap line in App.config, so that Main_Load runs under Mono on Linux. Nothing on Linux
   sends WM_HOTKEY: registering succeeds and the keys stay unbound. */
int RegisterHotKey(void *hwnd, int id, int fsModifiers, int vk) { return 1; }
int UnregisterHotKey(void *hwnd, int id) { return 1; }
