/* Stand-in for the Windows DLL functions that the program calls (user32, gdi32, winmm). app.config
 * maps those DLL names to this library with <dllmap> lines; stubs/build.sh builds it. */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <stdint.h>
#include <stdio.h>
#include <string.h>
#include <time.h>

static Display *dpy;
static struct timespec recstart;

/* A device context here is the window itself. */
void *GetDC(void *hwnd) { return hwnd; }

int ReleaseDC(void *hwnd, void *hdc) { return 1; }

/* The colour of a pixel of the window as the X server shows it, as a COLORREF (0x00BBGGRR). */
uint32_t GetPixel(void *hdc, int x, int y)
{
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    XImage *img = XGetImage(dpy, (Window)hdc, x, y, 1, 1, AllPlanes, ZPixmap);
    if (!img)
        return 0xFFFFFFFF;
    unsigned long p = XGetPixel(img, 0, 0);
    XDestroyImage(img);
    return ((p >> 16) & 0xFF) | (p & 0xFF00) | ((p & 0xFF) << 16);
}

/* There is no caret to hide here. */
int HideCaret(void *hwnd) { return 1; }

/* The MCI commands of a wave recording: the microphone records silence, and "save" writes it as
 * an 8 kHz, 8-bit mono PCM WAV file as long as the time since "record". */
int mciSendStringA(const char *command, char *buffer, int size, void *callback)
{
    if (strncmp(command, "record ", 7) == 0) {
        clock_gettime(CLOCK_MONOTONIC, &recstart);
    } else if (strncmp(command, "save ", 5) == 0) {
        char path[4096];
        const char *q = strchr(command, '"');
        if (!q || sscanf(q + 1, "%4095[^\"]", path) != 1)
            return 274; /* MCIERR_FILENAME_REQUIRED */
        for (char *c = path; *c; c++)
            if (*c == '\\')
                *c = '/';
        struct timespec now;
        clock_gettime(CLOCK_MONOTONIC, &now);
        uint32_t frames = (uint32_t)((now.tv_sec - recstart.tv_sec) * 8000 + (now.tv_nsec - recstart.tv_nsec) / 125000);
        FILE *f = fopen(path, "wb");
        if (!f)
            return 275; /* MCIERR_FILE_NOT_SAVED */
        uint32_t riff = 36 + frames, fmtsize = 16, rate = 8000;
        uint16_t pcm = 1, channels = 1, align = 1, bits = 8;
        fwrite("RIFF", 1, 4, f); fwrite(&riff, 4, 1, f); fwrite("WAVEfmt ", 1, 8, f);
        fwrite(&fmtsize, 4, 1, f); fwrite(&pcm, 2, 1, f); fwrite(&channels, 2, 1, f);
        fwrite(&rate, 4, 1, f); fwrite(&rate, 4, 1, f); fwrite(&align, 2, 1, f); fwrite(&bits, 2, 1, f);
        fwrite("data", 1, 4, f); fwrite(&frames, 4, 1, f);
        for (uint32_t i = 0; i < frames; i++)
            fputc(0x80, f);
        fclose(f);
    }
    return 0; /* open and close need nothing here */
}
