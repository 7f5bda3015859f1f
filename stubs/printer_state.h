/*
 * Shared by the printer stand-ins PDR43CX.c (USB) and PDR44CX.c (network): where the state file
 * lies, the reading of its lines and hex byte strings, and the security lock, which both kinds
 * of printer keep alike. STATE_NAME names the file before this is included.
 */
#include <dlfcn.h>
#include <stdio.h>
#include <string.h>

/* Security lock results, from CXError's table, and the commands as SecurityLock_Set sends them. */
#define ERR_INVALID_FIELD   (-17114112)     /* 01052400: command not correct */
#define ERR_KEY_ALREADY_SET (-17113344)     /* 01052100: a security key is already set */
#define ERR_KEY_MISMATCH    (-17113600)     /* 01052200: does not match the security key */
#define ERR_KEY_NOT_SET     (-17113856)     /* 01052300: no security key is set */
#define LOCK_SET_PASSWORD    32
#define LOCK_DELETE_PASSWORD 33
#define LOCK_UNLOCK          34
#define LOCK_LOCK            35

/* The state file beside this library (its folder found with dladdr). */
static const char *state_path(void)
{
    static char path[4096];
    Dl_info info;
    const char *slash;

    if (path[0] == '\0') {
        if (dladdr((void *)state_path, &info) != 0 && info.dli_fname != NULL &&
            (slash = strrchr(info.dli_fname, '/')) != NULL)
            snprintf(path, sizeof(path), "%.*s/%s", (int)(slash - info.dli_fname),
                     info.dli_fname, STATE_NAME);
        else
            snprintf(path, sizeof(path), "%s", STATE_NAME);
    }
    return path;
}

static char *trim(char *s)
{
    char *e;

    while (*s == ' ' || *s == '\t')
        s++;
    e = s + strlen(s);
    while (e > s && (e[-1] == ' ' || e[-1] == '\t' || e[-1] == '\r' || e[-1] == '\n'))
        *--e = '\0';
    return s;
}

/* Hex byte pairs from text (other characters are skipped) into d; returns the count. */
static int parse_hex(const char *text, unsigned char *d, int max)
{
    int hi = -1, v, len = 0;

    for (; *text && len < max; text++) {
        if (*text >= '0' && *text <= '9')
            v = *text - '0';
        else if (*text >= 'a' && *text <= 'f')
            v = *text - 'a' + 10;
        else if (*text >= 'A' && *text <= 'F')
            v = *text - 'A' + 10;
        else
            continue;
        if (hi < 0)
            hi = v;
        else {
            d[len++] = hi * 16 + v;
            hi = -1;
        }
    }
    return len;
}

/*
 * iCmd 32 sets the key (refused while one is set), 33 deletes it and 34 unlocks (both need the
 * key), 35 locks (needs a key to be set). password (size bytes) and lock are the printer's.
 */
static int security_lock(int iCmd, const char *given, char *password, size_t size, int *lock)
{
    switch (iCmd) {
    case LOCK_SET_PASSWORD:
        if (password[0] != '\0')
            return ERR_KEY_ALREADY_SET;
        snprintf(password, size, "%s", given);
        break;
    case LOCK_DELETE_PASSWORD:
    case LOCK_UNLOCK:
        if (password[0] == '\0')
            return ERR_KEY_NOT_SET;
        if (strcmp(password, given) != 0)
            return ERR_KEY_MISMATCH;
        *lock = 0;
        if (iCmd == LOCK_DELETE_PASSWORD)
            password[0] = '\0';
        break;
    case LOCK_LOCK:
        if (password[0] == '\0')
            return ERR_KEY_NOT_SET;
        *lock = 1;
        break;
    default:
        return ERR_INVALID_FIELD;
    }
    return 0;
}
