/* Stand-in for the two User32.dll calls of Form1 and Form2 (FindWindow, SetForegroundWindow),
 * reached under Mono through the dllmap in the program's App.config. It works on the X display:
 * FindWindow walks the window tree for a window whose WM_NAME is the title (a NULL class name
 * matches any class) and returns its id, or 0; SetForegroundWindow raises that window and gives it
 * the input focus. Native code, since P/Invoke reaches only native libraries. */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <string.h>

static Display *display;

static int open_display(void)
{
    if (!display)
        display = XOpenDisplay(NULL);
    return display != NULL;
}

static Window find(Window window, const char *class_name, const char *title)
{
    char *name = NULL;
    XClassHint hint = { NULL, NULL };
    Window root, parent, *children = NULL, found = 0;
    unsigned int count, i;

    if (XFetchName(display, window, &name) && name && strcmp(name, title) == 0) {
        found = window;
        if (class_name && XGetClassHint(display, window, &hint)) {
            if (strcmp(hint.res_class, class_name) != 0)
                found = 0;
            XFree(hint.res_name);
            XFree(hint.res_class);
        }
    }
    if (name)
        XFree(name);
    if (!found && XQueryTree(display, window, &root, &parent, &children, &count)) {
        for (i = 0; i < count && !found; i++)
            found = find(children[i], class_name, title);
        if (children)
            XFree(children);
    }
    return found;
}

int FindWindow(const char *class_name, const char *title)
{
    if (!title || !open_display())
        return 0;
    return (int)find(DefaultRootWindow(display), class_name, title);
}

int SetForegroundWindow(void *window)
{
    if (!window || !open_display())
        return 0;
    XRaiseWindow(display, (Window)window);
    XSetInputFocus(display, (Window)window, RevertToParent, CurrentTime);
    XSync(display, False);
    return 1;
}
