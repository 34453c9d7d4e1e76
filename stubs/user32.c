/*
 * Stand-in for the user32.dll entry points that Mono's own user32 shim (libMonoSupportW.so) lacks:
 * GetClassLong and SetClassLong (Customtip) keep a window class long per index in memory, and
 * RegisterHotKey and UnregisterHotKey (Main) grab the key on the X display and post WM_HOTKEY to the
 * registered window through Mono's Windows Forms post-message client message. It is not part of
 * the product: README's start and test commands build it and map Quarenia's user32 calls to it.
 */
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <pthread.h>
#include <string.h>

#define WM_HOTKEY 0x0312
#define VK_SNAPSHOT 0x2C
#define MAX_HOTKEYS 16

static long class_longs[64];

int GetClassLong(void *hwnd, int index)
{
    return (int)class_longs[(index + 64) % 64];
}

int SetClassLong(void *hwnd, int index, int value)
{
    int previous = GetClassLong(hwnd, index);
    class_longs[(index + 64) % 64] = value;
    return previous;
}

struct hotkey { Window window; int id; int vk; int modifiers; KeyCode keycode; unsigned int mask; int used; };

static struct hotkey hotkeys[MAX_HOTKEYS];
static Display *display;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
/* NumLock and CapsLock must not stop the grab, so each key is grabbed with every mix of the two. */
static const unsigned int lock_masks[] = { 0, LockMask, Mod2Mask, LockMask | Mod2Mask };

static void *deliver_hotkeys(void *unused)
{
    Atom post = XInternAtom(display, "_SWF_PostMessageAtom", False);
    for (;;) {
        XEvent event;
        XNextEvent(display, &event);
        if (event.type != KeyPress)
            continue;
        unsigned int mask = event.xkey.state & (ShiftMask | ControlMask | Mod1Mask | Mod4Mask);
        pthread_mutex_lock(&lock);
        for (int i = 0; i < MAX_HOTKEYS; i++) {
            struct hotkey *h = &hotkeys[i];
            if (!h->used || h->keycode != event.xkey.keycode || h->mask != mask)
                continue;
            XEvent message;
            memset(&message, 0, sizeof message);
            message.xclient.type = ClientMessage;
            message.xclient.window = h->window;
            message.xclient.message_type = post;
            message.xclient.format = 32;
            message.xclient.data.l[0] = (long)h->window;
            message.xclient.data.l[1] = WM_HOTKEY;
            message.xclient.data.l[2] = h->id;
            message.xclient.data.l[3] = ((long)h->vk << 16) | h->modifiers;
            XSendEvent(display, h->window, False, NoEventMask, &message);
            XFlush(display);
        }
        pthread_mutex_unlock(&lock);
    }
    return NULL;
}

static void grab(struct hotkey *h, int on)
{
    Window root = DefaultRootWindow(display);
    for (int i = 0; i < 4; i++) {
        if (on)
            XGrabKey(display, h->keycode, h->mask | lock_masks[i], root, False, GrabModeAsync, GrabModeAsync);
        else
            XUngrabKey(display, h->keycode, h->mask | lock_masks[i], root);
    }
    XFlush(display);
}

/* Modifiers as Windows gives them: MOD_ALT 1, MOD_CONTROL 2, MOD_SHIFT 4, MOD_WIN 8. */
int RegisterHotKey(void *hwnd, int id, int modifiers, int vk)
{
    if (vk != VK_SNAPSHOT)
        return 0;
    pthread_mutex_lock(&lock);
    if (display == NULL) {
        XInitThreads();
        display = XOpenDisplay(NULL);
        pthread_t thread;
        if (display == NULL || pthread_create(&thread, NULL, deliver_hotkeys, NULL) != 0) {
            pthread_mutex_unlock(&lock);
            return 0;
        }
    }
    int done = 0;
    for (int i = 0; i < MAX_HOTKEYS && !done; i++) {
        struct hotkey *h = &hotkeys[i];
        if (h->used)
            continue;
        h->window = (Window)hwnd;
        h->id = id;
        h->vk = vk;
        h->modifiers = modifiers;
        h->keycode = XKeysymToKeycode(display, XK_Print);
        h->mask = (modifiers & 1 ? Mod1Mask : 0) | (modifiers & 2 ? ControlMask : 0)
                | (modifiers & 4 ? ShiftMask : 0) | (modifiers & 8 ? Mod4Mask : 0);
        h->used = 1;
        grab(h, 1);
        done = 1;
    }
    pthread_mutex_unlock(&lock);
    return done;
}

int UnregisterHotKey(void *hwnd, int id)
{
    int done = 0;
    pthread_mutex_lock(&lock);
    for (int i = 0; i < MAX_HOTKEYS; i++) {
        struct hotkey *h = &hotkeys[i];
        if (h->used && h->window == (Window)hwnd && h->id == id) {
            grab(h, 0);
            h->used = 0;
            done = 1;
        }
    }
    pthread_mutex_unlock(&lock);
    return done;
}
