/* Stand-in for Windows' kernel32.dll profile (.ini) functions, which Mono lacks: the ANSI forms of
 * GetPrivateProfileString, WritePrivateProfileString and GetPrivateProfileInt that IniFiles.vb declares
 * (index.ini of the update packages). Built by stubs/dll/derle into libkernel32.so; mapped in
 * MelriVel's App.config with <dllmap dll="kernel32.dll" target="libkernel32.so"/>.
 * A file holds "[section]" lines and "key=value" lines; section and key names match without case.
 * Backslashes in the file name are taken as "/". Writes go straight to the file (no cache to flush). */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define SATIR 4096

static void yol_cevir(const char *kaynak, char *hedef, size_t boy) {
    size_t i;
    for (i = 0; kaynak[i] && i + 1 < boy; i++) hedef[i] = kaynak[i] == '\\' ? '/' : kaynak[i];
    hedef[i] = 0;
}

static char *kirp(char *s) {
    char *son;
    while (isspace((unsigned char)*s)) s++;
    son = s + strlen(s);
    while (son > s && isspace((unsigned char)son[-1])) *--son = 0;
    return s;
}

/* The section name when the line is "[name]", else NULL (the line is changed). */
static char *bolum_adi(char *satir) {
    char *s = kirp(satir), *k;
    if (*s != '[' || !(k = strchr(s, ']'))) return NULL;
    *k = 0;
    return kirp(s + 1);
}

/* Copies the value of section/key in the file into deger; 1 when found. */
static int bul(const char *dosya, const char *bolum, const char *anahtar, char *deger, size_t boy) {
    char yol[SATIR], satir[SATIR], kopya[SATIR], *ad, *esit;
    int icinde = 0;
    FILE *f;
    yol_cevir(dosya, yol, sizeof yol);
    if (!(f = fopen(yol, "r"))) return 0;
    while (fgets(satir, sizeof satir, f)) {
        strcpy(kopya, satir);
        if ((ad = bolum_adi(kopya))) { icinde = strcasecmp(ad, bolum) == 0; continue; }
        if (!icinde || !(esit = strchr(satir, '='))) continue;
        *esit = 0;
        if (strcasecmp(kirp(satir), anahtar) == 0) {
            snprintf(deger, boy, "%s", kirp(esit + 1));
            fclose(f);
            return 1;
        }
    }
    fclose(f);
    return 0;
}

int GetPrivateProfileStringA(const char *bolum, const char *anahtar, const char *varsayilan,
                             char *tampon, int boy, const char *dosya) {
    char deger[SATIR];
    if (!tampon || boy <= 0) return 0;
    if (!bolum || !anahtar || !dosya || !bul(dosya, bolum, anahtar, deger, sizeof deger))
        snprintf(deger, sizeof deger, "%s", varsayilan ? varsayilan : "");
    snprintf(tampon, (size_t)boy, "%s", deger);
    return (int)strlen(tampon);
}

unsigned int GetPrivateProfileIntA(const char *bolum, const char *anahtar, int varsayilan, const char *dosya) {
    char deger[SATIR];
    if (!bolum || !anahtar || !dosya || !bul(dosya, bolum, anahtar, deger, sizeof deger)) return (unsigned int)varsayilan;
    return (unsigned int)strtol(deger, NULL, 10);
}

/* Sets section/key to deger, adding the key (and the section) where missing. With no section (the
 * flush call) there is nothing to do. */
int WritePrivateProfileStringA(const char *bolum, const char *anahtar, const char *deger, const char *dosya) {
    char yol[SATIR], gecici[SATIR + 8], satir[SATIR], kopya[SATIR], *ad, *esit;
    int icinde = 0, yazildi = 0;
    FILE *f, *g;
    if (!bolum || !anahtar || !deger || !dosya) return 0;
    yol_cevir(dosya, yol, sizeof yol);
    snprintf(gecici, sizeof gecici, "%s.yeni", yol);
    if (!(g = fopen(gecici, "w"))) return 0;
    if ((f = fopen(yol, "r"))) {
        while (fgets(satir, sizeof satir, f)) {
            strcpy(kopya, satir);
            if ((ad = bolum_adi(kopya))) {
                if (icinde && !yazildi) { fprintf(g, "%s=%s\n", anahtar, deger); yazildi = 1; }
                icinde = strcasecmp(ad, bolum) == 0;
            } else if (icinde && !yazildi && (esit = strchr(kopya, '='))) {
                *esit = 0;
                if (strcasecmp(kirp(kopya), anahtar) == 0) { fprintf(g, "%s=%s\n", anahtar, deger); yazildi = 1; continue; }
            }
            fputs(satir, g);
            if (satir[0] && satir[strlen(satir) - 1] != '\n') fputc('\n', g);
        }
        fclose(f);
    }
    if (!yazildi) {
        if (!icinde) fprintf(g, "[%s]\n", bolum);
        fprintf(g, "%s=%s\n", anahtar, deger);
    }
    fclose(g);
    return rename(gecici, yol) == 0;
}
