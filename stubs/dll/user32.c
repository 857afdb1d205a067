/* Stand-in for the Windows user32.dll functions the program declares (no Windows window manager here): the
 * embedding of the outside math programs into frmMatPro (z_mdlEmbedExe: SetParent, SetWindowPos,
 * GetWindowPlacement, SetWindowPlacement), Win+D before a screen capture (frmEkleSoru: keybd_event) and the
 * student's screen off and on during a pause (ClassSunucuClient: SendMessageA with SC_MONITORPOWER).
 * Plain stand-ins: no window is moved, no key is sent, the screen stays on. Built by stubs/dll/derle into
 * libuser32.so; mapped in MelriVel's App.config with <dllmap dll="i:user32" target="libuser32.so"/>. */
#include <stdint.h>

/* No window is re-parented: the previous parent is unknown (0). */
void *SetParent(void *pencere, void *yeni_ata) { (void)pencere; (void)yeni_ata; return 0; }

/* Nothing is moved or sized; reported as done. */
int SetWindowPos(void *pencere, void *sonra, int x, int y, int en, int boy, int bayrak) {
    (void)pencere; (void)sonra; (void)x; (void)y; (void)en; (void)boy; (void)bayrak;
    return 1;
}

/* No placement is known (0): the caller leaves the window as it is. */
int GetWindowPlacement(void *pencere, void *yer) { (void)pencere; (void)yer; return 0; }
int SetWindowPlacement(void *pencere, const void *yer) { (void)pencere; (void)yer; return 0; }

/* No key reaches any window. */
void keybd_event(uint8_t tus, uint8_t tarama, int32_t bayrak, int32_t ek) { (void)tus; (void)tarama; (void)bayrak; (void)ek; }

/* Messages (the screen power command) go nowhere; the result is 0. */
intptr_t SendMessageA(void *pencere, uint32_t ileti, int32_t w, int32_t l) { (void)pencere; (void)ileti; (void)w; (void)l; return 0; }
