/* Stand-in for the Windows DLLs the program calls through Declare and DllImport (kernel32, user32,
   imm32, shell32, ole32 and hhctrl.ocx). src/App.config maps each of those DLL names to this library
   with Mono's <dllmap>. There are no Windows windows, menus or input-method contexts here, so those
   calls answer 0 (nothing found, nothing to change). Build:
   gcc -shared -fPIC -O2 -Wall -o libwin32stub.so win32.c */
#include <errno.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

/* kernel32 */

void Sleep(uint32_t milliseconds)
{
    struct timespec left = { milliseconds / 1000, (long)(milliseconds % 1000) * 1000000L };
    while (nanosleep(&left, &left) == -1 && errno == EINTR)
        ;
}

/* OSVERSIONINFOA as Common.OSVERSIONINFO lays it out. This machine runs no version of Windows, so
   the call fails as GetVersionExA fails and leaves the structure as the caller filled it; Common.GetOS
   then answers "" (a system it does not know). */
typedef struct {
    int32_t dwOSVersionInfoSize;
    int32_t dwMajorVersion;
    int32_t dwMinorVersion;
    int32_t dwBuildNumber;
    int32_t dwPlatformId;
    char szCSDVersion[128];
} OSVERSIONINFO_A;

int32_t GetVersionExA(OSVERSIONINFO_A *info)
{
    (void)info;
    return 0;
}

/* user32 */

void *GetSystemMenu(void *hWnd, int32_t bRevert) { (void)hWnd; (void)bRevert; return NULL; }
int32_t GetMenuItemCount(void *hMenu) { (void)hMenu; return 0; }
int32_t RemoveMenu(void *hMenu, int32_t uPosition, int32_t uFlags) { (void)hMenu; (void)uPosition; (void)uFlags; return 0; }
int32_t DeleteMenu(void *hMenu, int32_t nPosition, int32_t wFlags) { (void)hMenu; (void)nPosition; (void)wFlags; return 0; }
int32_t DrawMenuBar(void *hWnd) { (void)hWnd; return 0; }
int32_t GetWindowLongA(void *hWnd, int32_t nIndex) { (void)hWnd; (void)nIndex; return 0; }
int32_t SetWindowLongA(void *hWnd, int32_t nIndex, int32_t dwNewLong) { (void)hWnd; (void)nIndex; (void)dwNewLong; return 0; }
void *GetDesktopWindow(void) { return NULL; }
void *FindWindowA(const char *lpClassName, const char *lpWindowName) { (void)lpClassName; (void)lpWindowName; return NULL; }
int32_t PostMessageA(void *hWnd, int32_t wMsg, intptr_t wParam, intptr_t lParam) { (void)hWnd; (void)wMsg; (void)wParam; (void)lParam; return 0; }
intptr_t SendMessageA(void *hWnd, int32_t wMsg, intptr_t wParam, void *lParam) { (void)hWnd; (void)wMsg; (void)wParam; (void)lParam; return 0; }

/* imm32 */

void *ImmGetContext(void *hWnd) { (void)hWnd; return NULL; }
int32_t ImmReleaseContext(void *hWnd, void *hIMC) { (void)hWnd; (void)hIMC; return 0; }
int32_t ImmSetOpenStatus(void *hIMC, int32_t fOpen) { (void)hIMC; (void)fOpen; return 0; }

/* hhctrl.ocx: the help viewer is a program of the host, so the request is written to stderr. */

#define HH_DISPLAY_TOC 0x1
#define HH_DISPLAY_INDEX 0x2
#define HH_HELP_CONTEXT 0xF
#define HH_CLOSE_ALL 0x12

int32_t HtmlHelpA(int32_t hwndCaller, const char *pszFile, int32_t uCommand, intptr_t dwData)
{
    const char *file = pszFile != NULL ? pszFile : "";
    (void)hwndCaller;
    switch (uCommand) {
    case HH_DISPLAY_TOC:
        fprintf(stderr, "HtmlHelp: %s contents\n", file);
        break;
    case HH_DISPLAY_INDEX:
        fprintf(stderr, "HtmlHelp: %s index \"%s\"\n", file, dwData != 0 ? (const char *)dwData : "");
        break;
    case HH_HELP_CONTEXT:
        fprintf(stderr, "HtmlHelp: %s topic %d\n", file, (int32_t)dwData);
        break;
    case HH_CLOSE_ALL:
        fprintf(stderr, "HtmlHelp: close all\n");
        break;
    default:
        fprintf(stderr, "HtmlHelp: %s command %d\n", file, uCommand);
        break;
    }
    fflush(stderr);
    return 0; /* no help window was opened in this process */
}

/* shell32 and ole32: the folder dialog. BROWSEINFO as DirRefer.BROWSEINFO lays it out. The dialog
   answers the start folder the caller passes in lParam, as if OK was pressed. Its ID list is a small
   number naming a copy of that path (the caller keeps it in a 32-bit Integer);
   SHGetPathFromIDList copies the path out and CoTaskMemFree frees it. */

typedef struct {
    int32_t hwndOwner;
    int32_t pidlRoot;
    char *pszDisplayName;
    const char *lpszTitle;
    int32_t ulFlags;
    void *lpfn;
    const char *lParam;
    int32_t iImage;
} BROWSEINFO_VB;

#define MAX_PATH 260
#define ID_LISTS 16
static char *id_list_path[ID_LISTS];

int32_t SHBrowseForFolder(BROWSEINFO_VB *lpbi)
{
    int i;
    if (lpbi->lParam == NULL || lpbi->lParam[0] == '\0')
        return 0;
    for (i = 0; i < ID_LISTS; i++) {
        if (id_list_path[i] == NULL) {
            id_list_path[i] = strdup(lpbi->lParam);
            return id_list_path[i] != NULL ? i + 1 : 0;
        }
    }
    return 0;
}

int32_t SHGetPathFromIDList(int32_t pidl, char *pszPath)
{
    const char *path;
    if (pidl < 1 || pidl > ID_LISTS || id_list_path[pidl - 1] == NULL)
        return 0;
    path = id_list_path[pidl - 1];
    if (strlen(path) >= MAX_PATH)
        return 0;
    strcpy(pszPath, path);
    return 1;
}

void CoTaskMemFree(int32_t pv)
{
    if (pv >= 1 && pv <= ID_LISTS) {
        free(id_list_path[pv - 1]);
        id_list_path[pv - 1] = NULL;
    }
}
