/*
 * Stand-in for the VZones client's DAPI DLL (vzdapiold.dll, vzdapi.dll) and for the few
 * Windows user32 window calls the cards make (FindWindowA, SendMessageA, SetWindowTextA).
 * It is not the client: its world is plain files in the current directory.
 *   chat.txt     the chat window's text; VZones counts as running while it exists.
 *   windows.txt  one logged-in avatar's window a line: "<avatar name><TAB><window title>".
 *   buttons.txt  the numbers of the client's active buttons, one a line.
 * Built with gcc into libvzdapiold.so, libvzdapi.so and libuser32.so (see the Makefile).
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

#define CHAT "chat.txt"
#define WINDOWS "windows.txt"
#define BUTTONS "buttons.txt"
#define MAXWIN 64
#define MAXLINE 1024

static int chosen_window = 0;
/* windows.txt as read_windows last found it. */
static char names[MAXWIN][MAXLINE], titles[MAXWIN][MAXLINE];
/* Between DapiStart and DapiStop the card is connected: only then do its words reach the chat. */
static int started = 0;

static char *read_file(const char *path, long *size)
{
    FILE *f = fopen(path, "rb");
    char *text;
    *size = 0;
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    *size = ftell(f);
    fseek(f, 0, SEEK_SET);
    text = malloc(*size + 1);
    *size = (long)fread(text, 1, *size, f);
    text[*size] = 0;
    fclose(f);
    return text;
}

/* Reads windows.txt into names and titles; returns the number of lines. */
static int read_windows(void)
{
    FILE *f = fopen(WINDOWS, "r");
    char line[2 * MAXLINE];
    int n = 0;
    if (!f)
        return 0;
    while (n < MAXWIN && fgets(line, sizeof line, f)) {
        char *tab;
        line[strcspn(line, "\r\n")] = 0;
        if (!line[0])
            continue;
        tab = strchr(line, '\t');
        if (tab)
            *tab++ = 0;
        snprintf(names[n], MAXLINE, "%s", line);
        snprintf(titles[n], MAXLINE, "%s", tab ? tab : "");
        n++;
    }
    fclose(f);
    return n;
}

static void append_chat(const char *who, const char *text)
{
    FILE *f = fopen(CHAT, "a");
    if (!f)
        return;
    fprintf(f, "\n%s: %s", who, text);
    fclose(f);
}

int DapiStart(const char *app_name)
{
    started = 1;
    return 1;
}

int DapiStop(void)
{
    started = 0;
    return 0;
}

int DapiIsVZThere(void) { return access(CHAT, F_OK) == 0; }

/* The last `length` characters of the chat, malloc'd: the marshaller frees it. */
char *DapiGetText(const char *buffer, int length, int timeout)
{
    long size;
    char *text = read_file(CHAT, &size);
    if (!text)
        return strdup("");
    if (length >= 0 && size > length)
        memmove(text, text + size - length, length + 1);
    return text;
}

int DapiSpeak(const char *text, int timeout)
{
    int n = read_windows();
    int i = chosen_window == 0 || chosen_window > n ? n - 1 : chosen_window - 1;
    if (!started)
        return 0;
    append_chat(n > 0 ? names[i] : "Me", text);
    return 1;
}

int DapiESP(const char *avatar, const char *text, int timeout)
{
    char who[MAXLINE];
    if (!started)
        return 0;
    snprintf(who, sizeof who, "ESP to %s", avatar);
    append_chat(who, text);
    return 1;
}

int DapiIsButtonActive(short number)
{
    long size;
    char *text = read_file(BUTTONS, &size), *line;
    int found = 0;
    if (!text)
        return 0;
    for (line = strtok(text, "\r\n"); line && !found; line = strtok(NULL, "\r\n"))
        found = atoi(line) == number;
    free(text);
    return found;
}

int DapiSetVZWindow(int window)
{
    chosen_window = window;
    return 1;
}

char *DapiGetVZWindowList(const char *buffer, int length, int timeout)
{
    int n = read_windows(), i;
    char *list = calloc(1, (size_t)n * MAXLINE + 1);
    for (i = 0; i < n; i++) {
        if (i > 0)
            strcat(list, ",");
        strcat(list, names[i]);
    }
    return list;
}

/* A window's handle is its line number in windows.txt, from 1; 0 when the name is absent. */
int FindWindowA(const char *class_name, const char *window_name)
{
    int n = read_windows(), i;
    for (i = 0; class_name && i < n; i++)
        if (strcmp(names[i], class_name) == 0)
            return i + 1;
    return 0;
}

#define WM_GETTEXT 13
#define WM_GETTEXTLENGTH 14

int SendMessageA(int hwnd, int message, int wparam, char *lparam)
{
    int n = read_windows(), length;
    if (hwnd < 1 || hwnd > n)
        return 0;
    length = (int)strlen(titles[hwnd - 1]);
    if (message == WM_GETTEXTLENGTH)
        return length;
    if (message != WM_GETTEXT || wparam < 1 || !lparam)
        return 0;
    if (length > wparam - 1)
        length = wparam - 1;
    memcpy(lparam, titles[hwnd - 1], length);
    lparam[length] = 0;
    return length;
}

int SetWindowTextA(int hwnd, const char *text)
{
    int n = read_windows(), i;
    FILE *f;
    if (hwnd < 1 || hwnd > n || !(f = fopen(WINDOWS, "w")))
        return 0;
    snprintf(titles[hwnd - 1], MAXLINE, "%s", text);
    for (i = 0; i < n; i++)
        fprintf(f, "%s\t%s\n", names[i], titles[i]);
    fclose(f);
    return 1;
}
