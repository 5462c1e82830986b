/*
 * Stand-in for user32.dll, the Windows desktop, which this machine lacks.
 * It serves the two calls of Photo View (FondEcran.Changer and Form1.ChangeFondEcran):
 * for SPI_SETDESKWALLPAPER (20) it records the given path as the desktop's wallpaper,
 * one line in the file .wallpaper of the home folder, and returns 1; other actions return 0.
 * Built into libuser32.so by src/PhotoView.vbproj.
 */
#include <stdio.h>
#include <stdlib.h>

#define SPI_SETDESKWALLPAPER 20

static int set_wallpaper(long long action, const char *path)
{
    char file[4096];
    const char *home = getenv("HOME");
    FILE *f;

    if (action != SPI_SETDESKWALLPAPER || path == NULL || home == NULL)
        return 0;
    snprintf(file, sizeof file, "%s/.wallpaper", home);
    f = fopen(file, "w");
    if (f == NULL)
        return 0;
    fprintf(f, "%s\n", path);
    fclose(f);
    return 1;
}

/* FondEcran: Declare Auto ... Lib "user32.dll" (Int32, Int32, String, Int32) As Int32 */
int SystemParametersInfo(int uAction, int uParam, const char *lpvParam, int fuWinIni)
{
    return set_wallpaper(uAction, lpvParam);
}

/* Form1: Declare ... SystemParametersInfoA Lib "user32" (Long, Long, String, Long) As Long */
long long SystemParametersInfoA(long long uAction, long long uParam, const char *lpvParam, long long fuWinIni)
{
    return set_wallpaper(uAction, lpvParam);
}
