/* Stand-in for the Windows DLL user32: only the calls that ScreenSaver makes, handed on to the X
 * server's own screen saver (libX11 and the MIT-SCREEN-SAVER extension) on $DISPLAY. */
#include <X11/Xlib.h>
#include <X11/extensions/scrnsaver.h>

#define SPI_GETSCREENSAVETIMEOUT 14
#define SPI_SETSCREENSAVETIMEOUT 15
#define SPI_GETSCREENSAVEACTIVE 16
#define SPI_SETSCREENSAVEACTIVE 17
#define SPI_GETSCREENSAVERRUNNING 114
#define WM_CLOSE 0x10

static Display *display;
/* X has no separate active flag: a timeout of 0 means not active. The timeout is kept here while
 * the saver is not active, so that activating it again brings it back (0: none kept yet). */
static int keptTimeout;

static Display *open_display(void)
{
    if (!display)
        display = XOpenDisplay(NULL);
    return display;
}

static int saver_on(Display *d, Window *saverWindow)
{
    XScreenSaverInfo *info = XScreenSaverAllocInfo();
    int on = XScreenSaverQueryInfo(d, DefaultRootWindow(d), info) && info->state == ScreenSaverOn;
    *saverWindow = info->window;
    XFree(info);
    return on;
}

static void set_timeout(Display *d, int timeout)
{
    int current, interval, blanking, exposures;
    XGetScreenSaver(d, &current, &interval, &blanking, &exposures);
    XSetScreenSaver(d, timeout, interval, blanking, exposures);
    XFlush(d);
}

int SystemParametersInfoA(unsigned int action, unsigned int param, int *value, unsigned int winIni)
{
    Display *d = open_display();
    int timeout, interval, blanking, exposures;
    Window saverWindow;
    (void)winIni;
    if (!d)
        return 0;
    XGetScreenSaver(d, &timeout, &interval, &blanking, &exposures);
    switch (action) {
    case SPI_GETSCREENSAVEACTIVE:
        *value = timeout != 0;
        return 1;
    case SPI_SETSCREENSAVEACTIVE:
        if (param && !timeout)
            set_timeout(d, keptTimeout > 0 ? keptTimeout : -1); /* -1: the server's default */
        else if (!param && timeout) {
            keptTimeout = timeout;
            set_timeout(d, 0);
        }
        return 1;
    case SPI_GETSCREENSAVETIMEOUT:
        *value = timeout ? timeout : keptTimeout;
        return 1;
    case SPI_SETSCREENSAVETIMEOUT:
        if (timeout)
            set_timeout(d, (int)param);
        else
            keptTimeout = (int)param;
        return 1;
    case SPI_GETSCREENSAVERRUNNING:
        *value = saver_on(d, &saverWindow);
        return 1;
    }
    return 0;
}

void *GetForegroundWindow(void)
{
    Display *d = open_display();
    Window focus, saverWindow;
    int revert;
    if (!d)
        return 0;
    if (saver_on(d, &saverWindow))
        return (void *)saverWindow;
    XGetInputFocus(d, &focus, &revert);
    return (void *)focus;
}

int PostMessageA(void *window, unsigned int message, void *wParam, void *lParam)
{
    Display *d = open_display();
    Window saverWindow;
    (void)wParam;
    (void)lParam;
    if (!d || message != WM_CLOSE || !saver_on(d, &saverWindow) || (void *)saverWindow != window)
        return 0;
    XForceScreenSaver(d, ScreenSaverReset);
    XFlush(d);
    return 1;
}
