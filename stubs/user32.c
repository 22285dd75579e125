/* A plain stand-in for the Windows desktop's user32, not Windows' own library: it exports only
 * SystemParametersInfoA, which the form calls to set the wallpaper. For SPI_SETDESKWALLPAPER it
 * keeps its own copy of the image that lpvParam names, as the current wallpaper, in wallpaper.jpg
 * in the working directory. Built by the README's commands into stubs/libuser32.so. */
#include <stdio.h>

#define SPI_SETDESKWALLPAPER 20

int SystemParametersInfoA(int uAction, int uParam, void *lpvParam, int fuWinIni)
{
    char buffer[8192];
    size_t count;
    int failed;
    FILE *image, *wallpaper;

    (void)uParam;
    (void)fuWinIni;
    if (uAction != SPI_SETDESKWALLPAPER || lpvParam == NULL)
        return 0;
    image = fopen((const char *)lpvParam, "rb");
    if (image == NULL)
        return 0;
    wallpaper = fopen("wallpaper.jpg", "wb");
    if (wallpaper == NULL) {
        fclose(image);
        return 0;
    }
    while ((count = fread(buffer, 1, sizeof buffer, image)) > 0)
        fwrite(buffer, 1, count, wallpaper);
    failed = ferror(image);
    fclose(image);
    return fclose(wallpaper) == 0 && !failed;
}
