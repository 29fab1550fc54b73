/*
 * Stand-in for the Windows API calls of DEEPWELL7 (user32.dll and kernel32.dll), so that the
 * program runs under Mono on Linux. It is not Windows: it is built twice, as libuser32.so and
 * libkernel32.so, next to DEEPWELL7.exe, where Mono looks for "user32.dll" and "kernel32.dll".
 *
 * The forms install a CBT hook only to move their confirmation box. Here the hook is accepted
 * (a handle other than 0, so the box is asked) but never called, so the box stays where Mono
 * puts it.
 */
#define _GNU_SOURCE
#include <stdint.h>
#include <unistd.h>
#include <sys/syscall.h>

static int next_hook = 0;

/* The instance handle of a window (GWL_HINSTANCE): there is none. */
intptr_t GetWindowLongA(intptr_t hwnd, int index) { (void)hwnd; (void)index; return 0; }

/* A new hook handle for each call; the procedure is kept by nobody and never called. */
int SetWindowsHookExA(int id, void *proc, intptr_t module, int thread)
{
    (void)id; (void)proc; (void)module; (void)thread;
    return ++next_hook;
}

int UnhookWindowsHookEx(int hook) { return hook != 0; }

int SetWindowPos(intptr_t hwnd, intptr_t after, int x, int y, int cx, int cy, int flags)
{
    (void)hwnd; (void)after; (void)x; (void)y; (void)cx; (void)cy; (void)flags;
    return 1;
}

int GetCurrentThreadId(void) { return (int)syscall(SYS_gettid); }
