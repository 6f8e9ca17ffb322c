/*
 * Stand-in for the Win32 window hook that Form3 and Form6 use around their 入力終了ＯＫ question
 * (user32.dll and kernel32.dll, mapped here by src/app.config). It is not Windows: X11 has no CBT
 * hook, so SetWindowsHookExA hands back a handle and never calls the hook procedure, and the
 * question opens where the window system puts it. The other functions do nothing and report
 * success. Built with gcc beside WELLPOINT6.exe.
 */
#include <stdint.h>
#include <unistd.h>
#include <sys/syscall.h>

static int32_t last_hook;

intptr_t GetWindowLongA(void *hWnd, int32_t nIndex)
{
    return 1;
}

int32_t GetCurrentThreadId(void)
{
    return (int32_t)syscall(SYS_gettid);
}

int32_t SetWindowsHookExA(int32_t idHook, void *lpfn, void *hMod, int32_t dwThreadId)
{
    return ++last_hook;
}

int32_t SetWindowPos(void *hWnd, void *hWndInsertAfter, int32_t X, int32_t Y, int32_t cx, int32_t cy, uint32_t uFlags)
{
    return 1;
}

int32_t UnhookWindowsHookEx(int32_t hhk)
{
    return 1;
}
