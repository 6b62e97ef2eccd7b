/* Stand-in for the Windows calls the parts make through P/Invoke, for Mono on Linux:
   kernel32's GetVolumeInformationA (UTILITIES.HardDisk) and mpr.dll's WNetAddConnection2A
   (general.utilidades.unidadRed.cmdAdd). UTILITIES.dll.config and general.utilidades.dll.config
   map "Kernel32" and "mpr.dll" to this library (libnativo.so), built by nativo.targets. */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/statvfs.h>

/* The volume serial of this machine's root file system: its file system id from statvfs. */
int GetVolumeInformationA(const char *raiz, char *nombre, int32_t tamNombre, int32_t *serie,
                          int32_t *longMax, int32_t *flags, char *sistema, int32_t tamSistema)
{
    struct statvfs s;
    if (statvfs("/", &s) != 0)
        return 0;
    *serie = (int32_t)(uint32_t)s.f_fsid;
    *longMax = (int32_t)s.f_namemax;
    *flags = 0;
    if (tamNombre > 0) nombre[0] = '\0';
    if (tamSistema > 0) sistema[0] = '\0';
    return 1;
}

/* NETRESOURCE as Windows lays it out: four DWORDs, four ANSI strings. */
typedef struct {
    uint32_t dwScope, dwType, dwDisplayType, dwUsage;
    char *lpLocalName, *lpRemoteName, *lpComment, *lpProvider;
} NETRESOURCE;

/* Mappings made in this process: local name -> remote name. */
typedef struct mapeo { char *local, *remoto; struct mapeo *sig; } mapeo;
static mapeo *mapeos;

uint32_t WNetAddConnection2A(const NETRESOURCE *nr, const char *clave, const char *usuario, uint32_t flags)
{
    mapeo *m;
    if (nr->lpLocalName == NULL || nr->lpLocalName[0] == '\0')
        return 0; /* a connection with no local name redirects nothing */
    for (m = mapeos; m != NULL; m = m->sig)
        if (strcasecmp(m->local, nr->lpLocalName) == 0)
            return 85; /* ERROR_ALREADY_ASSIGNED */
    m = malloc(sizeof *m);
    m->local = strdup(nr->lpLocalName);
    m->remoto = strdup(nr->lpRemoteName ? nr->lpRemoteName : "");
    m->sig = mapeos;
    mapeos = m;
    return 0;
}
