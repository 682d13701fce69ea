/*
 * Stand-in for the Swissbit TSE library (WormAPI.dll) the program calls through DllImport
 * (src/TSE/CTseAPISwissbit.vb, src/TSE/WormInfo.vb, src/TSE/WormTransactionResponse.vb).
 *
 * THIS IS A TEST DEVICE. It simulates a TSE in a plain folder; its serial number, public key,
 * certificate and signatures are made up and WORTHLESS: they prove nothing to anyone and must
 * never be used for real receipts.
 *
 * Where the device lives: the program passes its TSE drive setting as a mount point "E:". A mount
 * point "X:" names the folder $SALONPILOT_DRIVES/X (default $HOME/.salonpilot/drives/X); an absolute
 * path names itself. A missing folder means "no TSE" (WORM_ERROR_NO_WORM_CARD). The folder keeps
 * tse_state.txt (set-up, PINs, counters, clients, open transactions) and log/ (one file per signed
 * log message, exported as a tar file).
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>
#include <dirent.h>
#include <sys/stat.h>

#define OK 0
#define ERR_INVALID_PARAMETER 1
#define ERR_NO_WORM_CARD 2
#define ERR_IO 3
#define ERR_EXPORT 10
#define ERR_TRANSACTION_NOT_STARTED 4104
#define ERR_MAX_TRANSACTIONS 4105
#define ERR_NOT_AUTHORIZED 4111
#define ERR_CLIENT_NOT_REGISTERED 4113
#define ERR_SELFTEST_REQUIRED 4180
#define ERR_TIME_NOT_SET 4181
#define ERR_ALREADY_INITIALIZED 4349
#define ERR_DECOMMISSIONED 4350
#define ERR_NOT_INITIALIZED 4351
#define ERR_AUTH_FAILED 4352

#define MAX_OPEN 512
#define MAX_CLIENTS 32
#define SIG_LEN 96
#define KEY_LEN 97

/* ---------- SHA-256 (for the made-up signatures, serial number and key) ---------- */
typedef struct { uint32_t h[8]; uint8_t buf[64]; uint64_t len; size_t n; } sha256_t;
static const uint32_t K[64] = {
 0x428a2f98,0x71374491,0xb5c0fbcf,0xe9b5dba5,0x3956c25b,0x59f111f1,0x923f82a4,0xab1c5ed5,
 0xd807aa98,0x12835b01,0x243185be,0x550c7dc3,0x72be5d74,0x80deb1fe,0x9bdc06a7,0xc19bf174,
 0xe49b69c1,0xefbe4786,0x0fc19dc6,0x240ca1cc,0x2de92c6f,0x4a7484aa,0x5cb0a9dc,0x76f988da,
 0x983e5152,0xa831c66d,0xb00327c8,0xbf597fc7,0xc6e00bf3,0xd5a79147,0x06ca6351,0x14292967,
 0x27b70a85,0x2e1b2138,0x4d2c6dfc,0x53380d13,0x650a7354,0x766a0abb,0x81c2c92e,0x92722c85,
 0xa2bfe8a1,0xa81a664b,0xc24b8b70,0xc76c51a3,0xd192e819,0xd6990624,0xf40e3585,0x106aa070,
 0x19a4c116,0x1e376c08,0x2748774c,0x34b0bcb5,0x391c0cb3,0x4ed8aa4a,0x5b9cca4f,0x682e6ff3,
 0x748f82ee,0x78a5636f,0x84c87814,0x8cc70208,0x90befffa,0xa4506ceb,0xbef9a3f7,0xc67178f2};
#define ROR(x,n) (((x)>>(n))|((x)<<(32-(n))))
static void sha_block(sha256_t *s, const uint8_t *p) {
    uint32_t w[64], a,b,c,d,e,f,g,h,t1,t2; int i;
    for (i = 0; i < 16; i++) w[i] = (uint32_t)p[4*i]<<24 | (uint32_t)p[4*i+1]<<16 | (uint32_t)p[4*i+2]<<8 | p[4*i+3];
    for (i = 16; i < 64; i++) w[i] = (ROR(w[i-2],17)^ROR(w[i-2],19)^(w[i-2]>>10)) + w[i-7] + (ROR(w[i-15],7)^ROR(w[i-15],18)^(w[i-15]>>3)) + w[i-16];
    a=s->h[0];b=s->h[1];c=s->h[2];d=s->h[3];e=s->h[4];f=s->h[5];g=s->h[6];h=s->h[7];
    for (i = 0; i < 64; i++) {
        t1 = h + (ROR(e,6)^ROR(e,11)^ROR(e,25)) + ((e&f)^(~e&g)) + K[i] + w[i];
        t2 = (ROR(a,2)^ROR(a,13)^ROR(a,22)) + ((a&b)^(a&c)^(b&c));
        h=g;g=f;f=e;e=d+t1;d=c;c=b;b=a;a=t1+t2;
    }
    s->h[0]+=a;s->h[1]+=b;s->h[2]+=c;s->h[3]+=d;s->h[4]+=e;s->h[5]+=f;s->h[6]+=g;s->h[7]+=h;
}
static void sha_init(sha256_t *s) {
    static const uint32_t iv[8] = {0x6a09e667,0xbb67ae85,0x3c6ef372,0xa54ff53a,0x510e527f,0x9b05688c,0x1f83d9ab,0x5be0cd19};
    memcpy(s->h, iv, sizeof iv); s->len = 0; s->n = 0;
}
static void sha_update(sha256_t *s, const void *data, size_t len) {
    const uint8_t *p = data;
    s->len += len;
    while (len--) { s->buf[s->n++] = *p++; if (s->n == 64) { sha_block(s, s->buf); s->n = 0; } }
}
static void sha_final(sha256_t *s, uint8_t out[32]) {
    uint64_t bits = s->len * 8; uint8_t one = 0x80, zero = 0, l[8]; int i;
    sha_update(s, &one, 1);
    while (s->n != 56) sha_update(s, &zero, 1);
    for (i = 0; i < 8; i++) l[i] = (uint8_t)(bits >> (56 - 8*i));
    sha_update(s, l, 8);
    for (i = 0; i < 8; i++) { out[4*i]=s->h[i]>>24; out[4*i+1]=s->h[i]>>16; out[4*i+2]=s->h[i]>>8; out[4*i+3]=s->h[i]; }
}

/* ---------- device state ---------- */
typedef struct {
    char dir[1024];
    /* kept in tse_state.txt */
    int initialized, decommissioned;
    uint64_t txCounter, sigCounter, created, expiry;
    char pin[64], puk[64], timePin[64];
    char clients[MAX_CLIENTS][64]; int nClients;
    uint64_t open[MAX_OPEN]; int nOpen;
    uint8_t pubkey[KEY_LEN];
    /* lost when the program ends (like a device that is switched off) */
    int selftestPassed, timeSet, loggedIn[3];
    uint64_t timeBase; time_t timeSetAt;
    uint8_t *cert; uint32_t certLen;
} Worm;

typedef struct { Worm *w; int ok; Worm copy; } WormInfo;
typedef struct { uint64_t logTime, sigCounter, txNumber; uint8_t serial[32]; uint8_t sig[SIG_LEN]; } WormResponse;

static Worm *devices[16]; static int nDevices;

static void hex(const uint8_t *d, int n, char *out) { int i; for (i = 0; i < n; i++) sprintf(out + 2*i, "%02x", d[i]); out[2*n] = 0; }
static void unhex(const char *s, uint8_t *d, int n) { int i; unsigned v; for (i = 0; i < n && sscanf(s + 2*i, "%2x", &v) == 1; i++) d[i] = (uint8_t)v; }
static void serial_of(const Worm *w, uint8_t out[32]) { sha256_t s; sha_init(&s); sha_update(&s, w->pubkey, KEY_LEN); sha_final(&s, out); }
static int dir_exists(const char *p) { struct stat st; return stat(p, &st) == 0 && S_ISDIR(st.st_mode); }

static void path_of(const Worm *w, const char *name, char *out, size_t len) { snprintf(out, len, "%s/%s", w->dir, name); }

static void new_key(Worm *w) {
    FILE *f = fopen("/dev/urandom", "rb"); int i;
    w->pubkey[0] = 0x04;
    if (!f || fread(w->pubkey + 1, 1, KEY_LEN - 1, f) != KEY_LEN - 1) for (i = 1; i < KEY_LEN; i++) w->pubkey[i] = (uint8_t)rand();
    if (f) fclose(f);
}

static int save(Worm *w) {
    char p[1200], k[2*KEY_LEN+1]; int i; FILE *f;
    path_of(w, "tse_state.txt", p, sizeof p);
    if (!(f = fopen(p, "w"))) return ERR_IO;
    hex(w->pubkey, KEY_LEN, k);
    fprintf(f, "# simulated TSE for tests - its signatures are worthless\n");
    fprintf(f, "initialized=%d\ndecommissioned=%d\ntxcounter=%llu\nsigcounter=%llu\ncreated=%llu\nexpiry=%llu\n",
            w->initialized, w->decommissioned, (unsigned long long)w->txCounter, (unsigned long long)w->sigCounter,
            (unsigned long long)w->created, (unsigned long long)w->expiry);
    fprintf(f, "pin=%s\npuk=%s\ntimepin=%s\npubkey=%s\n", w->pin, w->puk, w->timePin, k);
    for (i = 0; i < w->nClients; i++) fprintf(f, "client=%s\n", w->clients[i]);
    for (i = 0; i < w->nOpen; i++) fprintf(f, "open=%llu\n", (unsigned long long)w->open[i]);
    fclose(f);
    return OK;
}

/* Reads the stored state; a folder without one holds a new, not yet set up device. */
static int load(Worm *w) {
    char p[1200], line[512]; FILE *f;
    if (!dir_exists(w->dir)) return ERR_NO_WORM_CARD;
    path_of(w, "tse_state.txt", p, sizeof p);
    w->nClients = 0; w->nOpen = 0;
    if (!(f = fopen(p, "r"))) {
        w->initialized = w->decommissioned = 0; w->txCounter = w->sigCounter = 0;
        w->pin[0] = w->puk[0] = w->timePin[0] = 0;
        w->created = (uint64_t)time(NULL); w->expiry = w->created + 5ULL * 365 * 86400;
        new_key(w);
        return save(w);
    }
    while (fgets(line, sizeof line, f)) {
        char *v = strchr(line, '='); unsigned long long n;
        if (!v || line[0] == '#') continue;
        *v++ = 0; v[strcspn(v, "\r\n")] = 0; n = strtoull(v, NULL, 10);
        if (!strcmp(line, "initialized")) w->initialized = (int)n;
        else if (!strcmp(line, "decommissioned")) w->decommissioned = (int)n;
        else if (!strcmp(line, "txcounter")) w->txCounter = n;
        else if (!strcmp(line, "sigcounter")) w->sigCounter = n;
        else if (!strcmp(line, "created")) w->created = n;
        else if (!strcmp(line, "expiry")) w->expiry = n;
        else if (!strcmp(line, "pin")) snprintf(w->pin, sizeof w->pin, "%s", v);
        else if (!strcmp(line, "puk")) snprintf(w->puk, sizeof w->puk, "%s", v);
        else if (!strcmp(line, "timepin")) snprintf(w->timePin, sizeof w->timePin, "%s", v);
        else if (!strcmp(line, "pubkey")) unhex(v, w->pubkey, KEY_LEN);
        else if (!strcmp(line, "client") && w->nClients < MAX_CLIENTS) snprintf(w->clients[w->nClients++], 64, "%s", v);
        else if (!strcmp(line, "open") && w->nOpen < MAX_OPEN) w->open[w->nOpen++] = n;
    }
    fclose(f);
    return OK;
}

static uint64_t now_on_device(const Worm *w) { return w->timeBase + (uint64_t)(time(NULL) - w->timeSetAt); }

static int is_client(const Worm *w, const char *id) {
    int i; if (!id) return 0;
    for (i = 0; i < w->nClients; i++) if (!strcmp(w->clients[i], id)) return 1;
    return 0;
}

static int pin_equals(const char *stored, const uint8_t *pin, int len) {
    return pin && len >= 0 && (size_t)len == strlen(stored) && memcmp(stored, pin, (size_t)len) == 0;
}

static void copy_pin(char *dst, const uint8_t *src, int len) {
    if (!src || len < 0) len = 0;
    if (len > 63) len = 63;
    memcpy(dst, src, (size_t)len); dst[len] = 0;
}

/* ---------- the functions the program declares ---------- */

int worm_init(Worm **ctx, const char *mountPoint) {
    char dir[1024]; int i, rc; Worm *w = NULL;
    if (!ctx || !mountPoint) return ERR_INVALID_PARAMETER;
    *ctx = NULL;
    if (mountPoint[0] == '/') snprintf(dir, sizeof dir, "%s", mountPoint);
    else {
        const char *root = getenv("SALONPILOT_DRIVES"); char def[900];
        if (!root || !*root) { snprintf(def, sizeof def, "%s/.salonpilot/drives", getenv("HOME") ? getenv("HOME") : "/tmp"); root = def; }
        snprintf(dir, sizeof dir, "%s/%c", root, mountPoint[0]);
    }
    if (!dir_exists(dir)) return ERR_NO_WORM_CARD;
    for (i = 0; i < nDevices; i++) if (!strcmp(devices[i]->dir, dir)) w = devices[i];
    if (!w) {
        if (nDevices == 16) return ERR_INVALID_PARAMETER;
        w = calloc(1, sizeof(Worm));
        snprintf(w->dir, sizeof w->dir, "%s", dir);
        devices[nDevices++] = w;
    }
    if ((rc = load(w)) != OK) return rc;
    *ctx = w;
    return OK;
}

int worm_cleanup(Worm *w) { return w ? OK : ERR_INVALID_PARAMETER; }

const char *worm_getVersion(void) { return "simulated test TSE 1.0 (signatures worthless)"; }

const char *worm_signatureAlgorithm(void) { return "ecdsa-plain-SHA384"; }

int worm_tse_runSelfTest(Worm *w, const char *clientId) {
    int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    w->selftestPassed = 1;
    return is_client(w, clientId) ? OK : ERR_CLIENT_NOT_REGISTERED;
}

int worm_tse_setup(Worm *w, const uint8_t *seed, int seedLength, const uint8_t *puk, int pukLength,
                   const uint8_t *pin, int pinLength, const uint8_t *timePin, int timePinLength, const char *clientId) {
    int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (w->initialized) return ERR_ALREADY_INITIALIZED;
    if (!seed || seedLength <= 0 || !clientId || !*clientId || pukLength <= 0 || pinLength <= 0 || timePinLength <= 0)
        return ERR_INVALID_PARAMETER;
    copy_pin(w->puk, puk, pukLength); copy_pin(w->pin, pin, pinLength); copy_pin(w->timePin, timePin, timePinLength);
    w->nClients = 1; snprintf(w->clients[0], 64, "%s", clientId);
    w->initialized = 1;
    return save(w);
}

int worm_tse_registerClient(Worm *w, const char *clientId) {
    int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!w->initialized) return ERR_NOT_INITIALIZED;
    if (!w->loggedIn[1]) return ERR_NOT_AUTHORIZED;
    if (!clientId || !*clientId) return ERR_INVALID_PARAMETER;
    if (is_client(w, clientId)) return OK;
    if (w->nClients == MAX_CLIENTS) return 4112;
    snprintf(w->clients[w->nClients++], 64, "%s", clientId);
    return save(w);
}

int worm_tse_deregisterClient(Worm *w, const char *clientId) {
    int rc, i;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!w->loggedIn[1]) return ERR_NOT_AUTHORIZED;
    for (i = 0; i < w->nClients; i++)
        if (!strcmp(w->clients[i], clientId ? clientId : "")) { w->clients[i][0] = 0; memmove(w->clients[i], w->clients[i + 1], (size_t)(w->nClients - i - 1) * 64); w->nClients--; return save(w); }
    return ERR_CLIENT_NOT_REGISTERED;
}

int worm_tse_registerTaxId(Worm *w, const char *taxId) { return w ? OK : ERR_NO_WORM_CARD; }

int worm_user_login(Worm *w, int id, const uint8_t *pin, int pinLength, int16_t *remainingRetries) {
    int rc; const char *stored;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!w->initialized) return ERR_NOT_INITIALIZED;
    if (id != 1 && id != 2) return ERR_INVALID_PARAMETER;
    stored = id == 1 ? w->pin : w->timePin;
    if (remainingRetries) *remainingRetries = 3;
    if (!pin_equals(stored, pin, pinLength)) return ERR_AUTH_FAILED;
    w->loggedIn[id] = 1;
    return OK;
}

int worm_user_logout(Worm *w, int id) { if (!w) return ERR_NO_WORM_CARD; if (id == 1 || id == 2) w->loggedIn[id] = 0; return OK; }

int worm_user_unblock(Worm *w, int id, const uint8_t *puk, int pukLength, const uint8_t *newPin, int newPinLength, int16_t *remainingRetries) {
    int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!pin_equals(w->puk, puk, pukLength)) return ERR_AUTH_FAILED;
    copy_pin(id == 1 ? w->pin : w->timePin, newPin, newPinLength);
    return save(w);
}

int worm_user_change_pin(Worm *w, int id, const uint8_t *oldPin, int oldLength, const uint8_t *newPin, int newLength, int16_t *remainingRetries) {
    int rc; char *stored;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    stored = id == 1 ? w->pin : w->timePin;
    if (!pin_equals(stored, oldPin, oldLength)) return ERR_AUTH_FAILED;
    copy_pin(stored, newPin, newLength);
    return save(w);
}

int worm_user_change_puk(Worm *w, int id, const uint8_t *oldPuk, int oldLength, const uint8_t *newPuk, int newLength, int16_t *remainingRetries) {
    int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!pin_equals(w->puk, oldPuk, oldLength)) return ERR_AUTH_FAILED;
    copy_pin(w->puk, newPuk, newLength);
    return save(w);
}

int worm_tse_updateTime(Worm *w, uint64_t timestamp) {
    int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!w->initialized) return ERR_NOT_INITIALIZED;
    if (!w->loggedIn[1] && !w->loggedIn[2]) return 4610;
    w->timeBase = timestamp; w->timeSetAt = time(NULL); w->timeSet = 1;
    return OK;
}

int worm_transaction_openStore(Worm *w, uint64_t timestamp) { return w ? OK : ERR_NO_WORM_CARD; }

int worm_tse_decommission(Worm *w) {
    int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!w->initialized) return ERR_NOT_INITIALIZED;
    w->decommissioned = 1;
    return save(w);
}

/* Forgets set-up, PINs, clients, counters and the log; the key and certificate stay. */
int worm_tse_factoryReset(Worm *w) {
    char p[1200]; DIR *d; struct dirent *e; int rc;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    path_of(w, "log", p, sizeof p);
    if ((d = opendir(p))) {
        while ((e = readdir(d))) if (e->d_name[0] != '.') { char f[2400]; snprintf(f, sizeof f, "%s/%s", p, e->d_name); remove(f); }
        closedir(d);
    }
    w->initialized = w->decommissioned = 0; w->txCounter = w->sigCounter = 0; w->nClients = w->nOpen = 0;
    w->pin[0] = w->puk[0] = w->timePin[0] = 0; w->selftestPassed = w->timeSet = 0;
    memset(w->loggedIn, 0, sizeof w->loggedIn);
    return save(w);
}

/* Made-up signature: 96 bytes expanded from SHA-256 over the key and the logged data. */
static void sign(const Worm *w, WormResponse *r, const char *kind, const char *clientId,
                 const uint8_t *data, uint64_t len, const char *processType) {
    int i; char head[512];
    snprintf(head, sizeof head, "%s|%s|%llu|%llu|%llu|%s|", kind, clientId ? clientId : "",
             (unsigned long long)r->txNumber, (unsigned long long)r->sigCounter, (unsigned long long)r->logTime,
             processType ? processType : "");
    for (i = 0; i < 3; i++) {
        sha256_t s; uint8_t block = (uint8_t)i, out[32];
        sha_init(&s); sha_update(&s, w->pubkey, KEY_LEN); sha_update(&s, &block, 1);
        sha_update(&s, head, strlen(head)); if (data && len) sha_update(&s, data, (size_t)len);
        sha_final(&s, out); memcpy(r->sig + 32*i, out, 32);
    }
    serial_of(w, r->serial);
}

/* One log message per signature, kept as a file in log/ for the tar export. */
static int log_message(const Worm *w, const WormResponse *r, const char *kind, const char *clientId,
                       const uint8_t *data, uint64_t len, const char *processType) {
    char p[1200], f[2400], sig[2*SIG_LEN+1]; FILE *o;
    path_of(w, "log", p, sizeof p);
    mkdir(p, 0755);
    snprintf(f, sizeof f, "%s/Unixt_%llu_Sig-%llu_Log-Tra_No-%llu_%s_Client-%s.log", p, (unsigned long long)r->logTime,
             (unsigned long long)r->sigCounter, (unsigned long long)r->txNumber, kind, clientId ? clientId : "");
    if (!(o = fopen(f, "wb"))) return ERR_IO;
    hex(r->sig, SIG_LEN, sig);
    fprintf(o, "TEST DEVICE - SIGNATURE WORTHLESS\nclient=%s\ntransaction=%llu\nsignatureCounter=%llu\nlogTime=%llu\nprocessType=%s\nsignature=%s\nprocessData=",
            clientId ? clientId : "", (unsigned long long)r->txNumber, (unsigned long long)r->sigCounter,
            (unsigned long long)r->logTime, processType ? processType : "", sig);
    if (data && len) fwrite(data, 1, (size_t)len, o);
    fputc('\n', o);
    fclose(o);
    return OK;
}

static int transaction(Worm *w, const char *kind, const char *clientId, uint64_t txNumber,
                       const uint8_t *data, uint64_t len, const char *processType, WormResponse *r) {
    int rc, i, found = -1;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    if (!w->initialized) return ERR_NOT_INITIALIZED;
    if (w->decommissioned) return ERR_DECOMMISSIONED;
    if (!w->selftestPassed) return ERR_SELFTEST_REQUIRED;
    if (!w->timeSet) return ERR_TIME_NOT_SET;
    if (!is_client(w, clientId)) return ERR_CLIENT_NOT_REGISTERED;
    if (strcmp(kind, "Start")) {
        for (i = 0; i < w->nOpen; i++) if (w->open[i] == txNumber) found = i;
        if (found < 0) return ERR_TRANSACTION_NOT_STARTED;
    } else {
        if (w->nOpen == MAX_OPEN) return ERR_MAX_TRANSACTIONS;
        txNumber = ++w->txCounter;
        w->open[w->nOpen++] = txNumber;
    }
    if (!strcmp(kind, "Finish")) { w->open[found] = w->open[--w->nOpen]; }
    w->sigCounter++;
    if (r) {
        r->txNumber = txNumber; r->sigCounter = w->sigCounter; r->logTime = now_on_device(w);
        sign(w, r, kind, clientId, data, len, processType);
        if ((rc = log_message(w, r, kind, clientId, data, len, processType)) != OK) return rc;
    }
    return save(w);
}

int worm_transaction_start(Worm *w, const char *clientId, const uint8_t *data, uint64_t len, const char *processType, WormResponse *r) {
    return transaction(w, "Start", clientId, 0, data, len, processType, r);
}
int worm_transaction_update(Worm *w, const char *clientId, uint64_t txNumber, const uint8_t *data, uint64_t len, const char *processType, WormResponse *r) {
    return transaction(w, "Update", clientId, txNumber, data, len, processType, r);
}
int worm_transaction_finish(Worm *w, const char *clientId, uint64_t txNumber, const uint8_t *data, uint64_t len, const char *processType, WormResponse *r) {
    return transaction(w, "Finish", clientId, txNumber, data, len, processType, r);
}

int worm_transaction_listStartedTransactions(Worm *w, int toSkip, uint64_t *numbers, int length, int *stored) {
    int rc, i, n = 0;
    if (!w) return ERR_NO_WORM_CARD;
    if ((rc = load(w)) != OK) return rc;
    for (i = toSkip; i < w->nOpen && n < length; i++) numbers[n++] = w->open[i];
    if (stored) *stored = n;
    return OK;
}

/* Made-up certificate text (PEM-like) naming the test device. */
static void make_cert(Worm *w) {
    char serial[65], key[2*KEY_LEN+1], text[1024]; uint8_t s[32];
    serial_of(w, s); hex(s, 32, serial); hex(w->pubkey, KEY_LEN, key);
    snprintf(text, sizeof text, "-----BEGIN CERTIFICATE-----\nTEST DEVICE - NOT A CERTIFIED TSE - SIGNATURES WORTHLESS\nserial=%s\npublicKey=%s\nnotAfter=%llu\n-----END CERTIFICATE-----\n",
             serial, key, (unsigned long long)w->expiry);
    free(w->cert);
    w->certLen = (uint32_t)strlen(text);
    w->cert = malloc(w->certLen);
    memcpy(w->cert, text, w->certLen);
}

int worm_getLogMessageCertificate(Worm *w, uint8_t *data, uint32_t *length) {
    int rc;
    if (!w || !length) return ERR_INVALID_PARAMETER;
    if ((rc = load(w)) != OK) return rc;
    make_cert(w);
    if (data) { if (*length < w->certLen) return ERR_INVALID_PARAMETER; memcpy(data, w->cert, w->certLen); }
    *length = w->certLen;
    return OK;
}

/* ---------- tar export ---------- */
typedef int (*tar_callback)(const uint8_t *chunk, uint32_t length, void *data);

static int tar_entry(tar_callback cb, void *cbData, const char *name, const uint8_t *content, uint32_t len, uint64_t mtime, uint64_t *size) {
    uint8_t h[512]; unsigned sum = 0; int i; uint32_t off; static const uint8_t zero[512];
    memset(h, 0, sizeof h);
    snprintf((char *)h, 100, "%s", name);
    snprintf((char *)h + 100, 8, "%07o", 0644);
    snprintf((char *)h + 108, 8, "%07o", 0);
    snprintf((char *)h + 116, 8, "%07o", 0);
    snprintf((char *)h + 124, 12, "%011o", len);
    snprintf((char *)h + 136, 12, "%011llo", (unsigned long long)mtime);
    memset(h + 148, ' ', 8);
    h[156] = '0';
    memcpy(h + 257, "ustar", 6); memcpy(h + 263, "00", 2);
    for (i = 0; i < 512; i++) sum += h[i];
    snprintf((char *)h + 148, 8, "%06o", sum); h[155] = ' ';
    if (cb && cb(h, 512, cbData) != 0) return ERR_EXPORT;
    for (off = 0; off < len; off += 4096) {
        uint32_t n = len - off < 4096 ? len - off : 4096;
        if (cb && cb(content + off, n, cbData) != 0) return ERR_EXPORT;
    }
    if (len % 512 && cb && cb(zero, 512 - len % 512, cbData) != 0) return ERR_EXPORT;
    *size += 512 + (len + 511) / 512 * 512;
    return OK;
}

static int name_cmp(const void *a, const void *b) { return strcmp(*(char * const *)a, *(char * const *)b); }

/* Writes (or with cb NULL only measures) the tar: a notice, the certificate and every log message. */
static int export_tar(Worm *w, tar_callback cb, void *cbData, uint64_t *size) {
    static const char notice[] = "This export comes from a SIMULATED TEST TSE. Its signatures, serial number, key and certificate are made up and worthless.\n";
    char p[1200], f[2400], **names = NULL, serial[65]; uint8_t s[32]; int n = 0, cap = 0, i, rc = OK;
    DIR *d; struct dirent *e; static const uint8_t zero[1024];
    *size = 0;
    serial_of(w, s); hex(s, 32, serial);
    if ((rc = tar_entry(cb, cbData, "TEST_DEVICE_README.txt", (const uint8_t *)notice, sizeof notice - 1, w->created, size))) return rc;
    make_cert(w);
    snprintf(f, sizeof f, "%s_X509.pem", serial);
    if ((rc = tar_entry(cb, cbData, f, w->cert, w->certLen, w->created, size))) return rc;
    path_of(w, "log", p, sizeof p);
    if ((d = opendir(p))) {
        while ((e = readdir(d))) if (e->d_name[0] != '.') {
            if (n == cap) { cap = cap ? cap * 2 : 64; names = realloc(names, (size_t)cap * sizeof *names); }
            names[n++] = strdup(e->d_name);
        }
        closedir(d);
    }
    if (n) qsort(names, (size_t)n, sizeof *names, name_cmp);
    for (i = 0; i < n; i++) {
        FILE *in; long len; uint8_t *buf;
        snprintf(f, sizeof f, "%s/%s", p, names[i]);
        if (rc == OK && (in = fopen(f, "rb"))) {
            fseek(in, 0, SEEK_END); len = ftell(in); fseek(in, 0, SEEK_SET);
            buf = malloc((size_t)len + 1);
            if (fread(buf, 1, (size_t)len, in) == (size_t)len) rc = tar_entry(cb, cbData, names[i], buf, (uint32_t)len, w->created, size);
            free(buf); fclose(in);
        }
        free(names[i]);
    }
    free(names);
    if (rc == OK && cb && cb(zero, 1024, cbData) != 0) rc = ERR_EXPORT;
    *size += 1024;
    return rc;
}

int worm_export_tar(Worm *w, tar_callback cb, void *cbData) {
    uint64_t size; int rc;
    if (!w || !cb) return ERR_INVALID_PARAMETER;
    if ((rc = load(w)) != OK) return rc;
    return export_tar(w, cb, cbData, &size);
}

/* ---------- info (src/TSE/WormInfo.vb) ---------- */
WormInfo *worm_info_new(Worm *w) { WormInfo *i = calloc(1, sizeof(WormInfo)); i->w = w; return i; }
void worm_info_free(WormInfo *i) { free(i); }
int worm_info_read(WormInfo *i) {
    int rc;
    if (!i || !i->w) return ERR_NO_WORM_CARD;
    if ((rc = load(i->w)) != OK) { i->ok = 0; return rc; }
    i->copy = *i->w; i->ok = 1;
    return OK;
}
int worm_info_hasValidTime(WormInfo *i) { return i->ok && i->copy.timeSet; }
int worm_info_hasPassedSelfTest(WormInfo *i) { return i->ok && i->copy.selftestPassed; }
int worm_info_isCtssInterfaceActive(WormInfo *i) {
    return i->ok && i->copy.initialized && !i->copy.decommissioned && i->copy.selftestPassed && i->copy.timeSet;
}
int worm_info_isDecommissioned(WormInfo *i) { return i->ok && i->copy.decommissioned; }
int worm_info_isInitialized(WormInfo *i) { return i->ok && i->copy.initialized; }
uint32_t worm_info_size(WormInfo *i) { return 8u * 1024u * 1024u; }
uint64_t worm_info_tarExportSize(WormInfo *i) { uint64_t size = 0; if (i->ok) export_tar(i->w, NULL, NULL, &size); return size; }
uint32_t worm_info_tseFirmwareVersion(WormInfo *i) { return 0x00010000u; }
uint32_t worm_info_startedTransactions(WormInfo *i) { return i->ok ? (uint32_t)i->copy.nOpen : 0; }
uint32_t worm_info_maxStartedTransactions(WormInfo *i) { return MAX_OPEN; }
uint64_t worm_info_certificateExpirationDate(WormInfo *i) { return i->ok ? i->copy.expiry : 0; }
void worm_info_tseSerialNumber(WormInfo *i, const uint8_t **data, uint32_t *length) {
    static uint8_t s[32]; serial_of(&i->copy, s); *data = s; *length = i->ok ? 32 : 0;
}
void worm_info_tsePublicKey(WormInfo *i, const uint8_t **data, uint32_t *length) { *data = i->copy.pubkey; *length = i->ok ? KEY_LEN : 0; }

/* ---------- transaction response (src/TSE/WormTransactionResponse.vb) ---------- */
WormResponse *worm_transaction_response_new(Worm *w) { return calloc(1, sizeof(WormResponse)); }
void worm_transaction_response_free(WormResponse *r) { free(r); }
uint64_t worm_transaction_response_logTime(WormResponse *r) { return r->logTime; }
uint64_t worm_transaction_response_signatureCounter(WormResponse *r) { return r->sigCounter; }
uint64_t worm_transaction_response_transactionNumber(WormResponse *r) { return r->txNumber; }
void worm_transaction_response_serialNumber(WormResponse *r, const uint8_t **data, uint32_t *length) { *data = r->serial; *length = r->sigCounter ? 32 : 0; }
void worm_transaction_response_signatureBuffer(WormResponse *r, const uint8_t **data, uint32_t *length) { *data = r->sig; *length = r->sigCounter ? SIG_LEN : 0; }
