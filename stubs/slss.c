/* Stand-in for the DreamKey licence library slss.dll that DkBuild calls. It always refuses:
   it reports version 27, so the check runs; the key check fails; no key character can be read;
   no trials are left; and the activation prompt returns 0, as if no code was entered. There is
   no key. Built by src/SoundandDirectX.vbproj as libslss.so. */
#include <stdint.h>

int16_t zv(void) { return 27; }

uint8_t zh(int32_t key_id, int16_t position, int16_t *status)
{
    *status = 0;
    return 0;
}

int16_t zc(int32_t key_id) { return 1; }

int16_t zu(int32_t key_id, void *url) { return 0; }

int16_t zw(int32_t key_id, int16_t count) { return 0; }
