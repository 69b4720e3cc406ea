/* Stand-in for the Windows DLL entry points the programs declare (gdi32 AddFontResourceA,
   winmm sndPlaySoundA, winspool SetDefaultPrinterA, user32 device notification), which this
   machine lacks. Each program's App.config maps those DLL names here with <dllmap>.
   Built by stubs/hosts/setup.sh: cc -shared -fPIC win32.c -o libwin32stub.so -lfontconfig */
#include <stdint.h>
#include <stdlib.h>
#include <unistd.h>
#include <fontconfig/fontconfig.h>

/* Registers the font file with fontconfig for this process; 1 font added, or 0. */
long AddFontResourceA(const char *file)
{
    char *full = file ? realpath(file, NULL) : NULL;
    long added = full && FcConfigAppFontAddFile(NULL, (const FcChar8 *)full) ? 1 : 0;
    free(full);
    return added;
}

/* No sound card here: a readable sound file counts as played. */
int sndPlaySoundA(const char *sound, unsigned flags)
{
    return sound && access(sound, R_OK) == 0;
}

/* The default printer is CUPS's own (setup.sh); the call succeeds. */
int SetDefaultPrinterA(const char *printer)
{
    return 1;
}

/* No device host here: a registration hands back a handle that no notification will use. */
static intptr_t last_handle;

void *RegisterDeviceNotificationA(void *recipient, void *filter, unsigned flags)
{
    return (void *)++last_handle;
}

int UnregisterDeviceNotification(void *handle)
{
    return handle != NULL;
}
