/* Stand-in for User32.dll's RegisterHotKey, the one of Main's two declared functions that it calls,
   for Mono on Linux: App.config maps User32.dll to this libuser32.so, which the project file
   builds. RegisterHotKey grabs the key on the X display; when it is pressed, a thread posts
   WM_HOTKEY with the hotkey's id to the window, in the form of Mono's own posted messages, so
   that Main's WndProc gets it as on Windows. */
#include <X11/Xlib.h>
#include <pthread.h>

#define WM_HOTKEY 0x312
#define MOD_ALT 1
#define MOD_CONTROL 2
#define MOD_SHIFT 4
#define MOD_WIN 8
#define MODIFIERS (Mod1Mask | ControlMask | ShiftMask | Mod4Mask)
#define MAX_HOTKEYS 64

static struct { Window window; int id; unsigned modifiers; int keycode; } hotkeys[MAX_HOTKEYS];
static int hotkey_count;
static Display *display;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

static int ignore_error(Display *d, XErrorEvent *e) { return 0; }

static void *deliver_hotkeys(void *unused)
{
    Atom post = XInternAtom(display, "_SWF_PostMessageAtom", False);
    XEvent event;
    for (;;) {
        XNextEvent(display, &event);
        if (event.type != KeyPress)
            continue;
        pthread_mutex_lock(&lock);
        for (int i = 0; i < hotkey_count; i++) {
            if (hotkeys[i].keycode != (int)event.xkey.keycode || hotkeys[i].modifiers != (event.xkey.state & MODIFIERS))
                continue;
            XEvent message = {0};
            message.xclient.type = ClientMessage;
            message.xclient.window = hotkeys[i].window;
            message.xclient.message_type = post;
            message.xclient.format = 32;
            message.xclient.data.l[0] = hotkeys[i].window;
            message.xclient.data.l[1] = WM_HOTKEY;
            message.xclient.data.l[2] = hotkeys[i].id;
            XSendEvent(display, hotkeys[i].window, False, NoEventMask, &message);
        }
        pthread_mutex_unlock(&lock);
        XFlush(display);
    }
    return NULL;
}

int RegisterHotKey(void *hwnd, int id, int fsModifiers, int vk)
{
    pthread_t thread;
    pthread_mutex_lock(&lock);
    if (!display && (display = XOpenDisplay(NULL))) {
        XSetErrorHandler(ignore_error);
        pthread_create(&thread, NULL, deliver_hotkeys, NULL);
    }
    if (!display || hotkey_count == MAX_HOTKEYS) {
        pthread_mutex_unlock(&lock);
        return 0;
    }
    unsigned modifiers = (fsModifiers & MOD_ALT ? Mod1Mask : 0) | (fsModifiers & MOD_CONTROL ? ControlMask : 0)
        | (fsModifiers & MOD_SHIFT ? ShiftMask : 0) | (fsModifiers & MOD_WIN ? Mod4Mask : 0);
    int keycode = XKeysymToKeycode(display, vk); /* the virtual-key codes of letters and digits are their keysyms */
    int slot = 0; /* a key that a window registered before, now gone or not, goes to the new window */
    while (slot < hotkey_count && (hotkeys[slot].keycode != keycode || hotkeys[slot].modifiers != modifiers))
        slot++;
    if (slot == hotkey_count)
        hotkey_count++;
    hotkeys[slot].window = (Window)hwnd;
    hotkeys[slot].id = id;
    hotkeys[slot].modifiers = modifiers;
    hotkeys[slot].keycode = keycode;
    XGrabKey(display, keycode, modifiers, DefaultRootWindow(display), True, GrabModeAsync, GrabModeAsync);
    XFlush(display);
    pthread_mutex_unlock(&lock);
    return 1;
}
