/*
 * Stand-in for cardterm32.dll, the card terminal library CCardTerm (src/CCardterm.vb) declares; only
 * the calls the program reaches (log on/off, payment, reversal, end-of-day) are here.
 * There is no terminal: every call answers TCS_NOTERM unless the cardterm.ini the program writes
 * (beside this library, else in the current folder) has in [Haendler] "Terminal=SIMULATOR". Then a
 * payment is approved, except an amount named after a colon ("Terminal=SIMULATOR:13,13"), which the
 * simulated customer declines (TCS_ABBRUCH), and an amount not written as the terminal reads it (digits,
 * then perhaps a comma and two digits: "1234,50"), which it refuses (TCS_FBETRAG). The end-of-day writes
 * the count and sum of payments since the last one to the ini's Printfile and starts again. Totals are kept in
 * cardterm_sim.txt beside the ini. No card is charged.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <time.h>

#define TCS_OK 0
#define TCS_ABBRUCH 10
#define TCS_FBETRAG 11
#define TCS_NOTERM 15

typedef struct { char dir[1024]; char terminal[256]; char printfile[1024]; } Config;

static int read_ini(const char *dir, Config *c) {
    char path[1200], line[1200]; FILE *f;
    snprintf(path, sizeof path, "%s/cardterm.ini", dir);
    if (!(f = fopen(path, "r"))) return 0;
    snprintf(c->dir, sizeof c->dir, "%s", dir);
    c->terminal[0] = c->printfile[0] = 0;
    while (fgets(line, sizeof line, f)) {
        char *v = strchr(line, '='), *k = line, *e;
        if (!v) continue;
        *v++ = 0;
        while (isspace((unsigned char)*k)) k++;
        for (e = k + strlen(k); e > k && isspace((unsigned char)e[-1]); ) *--e = 0;
        v[strcspn(v, "\r\n")] = 0;
        while (isspace((unsigned char)*v)) v++;
        if (!strcasecmp(k, "Terminal")) snprintf(c->terminal, sizeof c->terminal, "%s", v);
        else if (!strcasecmp(k, "Printfile")) snprintf(c->printfile, sizeof c->printfile, "%s", v);
    }
    fclose(f);
    return 1;
}

/* The simulated terminal, when the ini names it. */
static int simulated(Config *c) {
    Dl_info info; char dir[1024], *slash;
    int found = 0;
    if (dladdr((void *)simulated, &info) && info.dli_fname) {
        snprintf(dir, sizeof dir, "%s", info.dli_fname);
        if ((slash = strrchr(dir, '/'))) { *slash = 0; found = read_ini(dir, c); }
    }
    if (!found) found = read_ini(".", c);
    return found && !strncasecmp(c->terminal, "SIMULATOR", 9);
}

/* An amount as the program sends it ("12,50", "1234,50") in cents: its digits. */
static long long cents(const char *s) {
    long long v = 0;
    for (; s && *s; s++) if (isdigit((unsigned char)*s)) v = v * 10 + (*s - '0');
    return v;
}

/* The terminal's amount format: digits, then perhaps a comma and two digits ("1234,50", "1"). */
static int wellformed(const char *s) {
    size_t n = s ? strlen(s) : 0, i, comma = (n >= 4 && s[n - 3] == ',') ? n - 3 : n;
    if (n == 0) return 0;
    for (i = 0; i < n; i++) if (i != comma && !isdigit((unsigned char)s[i])) return 0;
    return 1;
}

static void totals(const Config *c, long long *count, long long *sum, int write) {
    char path[1200]; FILE *f;
    snprintf(path, sizeof path, "%s/cardterm_sim.txt", c->dir);
    if (write) {
        if ((f = fopen(path, "w"))) { fprintf(f, "count=%lld\nsum=%lld\n", *count, *sum); fclose(f); }
        return;
    }
    *count = *sum = 0;
    if ((f = fopen(path, "r"))) {
        if (fscanf(f, "count=%lld\nsum=%lld", count, sum) != 2) *count = *sum = 0;
        fclose(f);
    }
}

static short answer(short rc, short *out) { if (out) *out = rc; return rc; }

short tcs_anmeld_wkz(short *rc) { Config c; return answer(simulated(&c) ? TCS_OK : TCS_NOTERM, rc); }

short tcs_abmeld(short *rc) { Config c; return answer(simulated(&c) ? TCS_OK : TCS_NOTERM, rc); }

short tcs_buch_wkz(const char *amount, const char *currency, int paymentKind, short *rc) {
    Config c; long long count, sum; char *colon;
    if (!simulated(&c)) return answer(TCS_NOTERM, rc);
    if (!wellformed(amount)) return answer(TCS_FBETRAG, rc);
    colon = strchr(c.terminal, ':');
    if (colon && cents(colon + 1) == cents(amount)) return answer(TCS_ABBRUCH, rc);
    totals(&c, &count, &sum, 0);
    count++; sum += cents(amount);
    totals(&c, &count, &sum, 1);
    return answer(TCS_OK, rc);
}

short tcs_storno_wkz(const char *receipt, const char *amount, const char *currency, short *rc) {
    Config c; long long count, sum;
    if (!simulated(&c)) return answer(TCS_NOTERM, rc);
    if (!wellformed(amount)) return answer(TCS_FBETRAG, rc);
    totals(&c, &count, &sum, 0);
    count++; sum -= cents(amount);
    totals(&c, &count, &sum, 1);
    return answer(TCS_OK, rc);
}

/* End-of-day (0x50): the totals go to the Printfile (backslashes read as '/'), then start at zero. */
short tcs_verwaltung(unsigned char function, const char *s1, const char *s2, short *rc) {
    Config c; long long count, sum; FILE *f; size_t i; time_t now = time(NULL);
    if (!simulated(&c)) return answer(TCS_NOTERM, rc);
    if (function != 0x50) return answer(TCS_OK, rc);
    totals(&c, &count, &sum, 0);
    for (i = 0; c.printfile[i]; i++) if (c.printfile[i] == '\\') c.printfile[i] = '/';
    if (c.printfile[0] && (f = fopen(c.printfile, "a"))) {
        fprintf(f, "KASSENSCHNITT (SIMULIERTES TERMINAL, KEINE ECHTEN ZAHLUNGEN)\n%sAnzahl: %lld\nSumme: %lld,%02lld EUR\n\n",
                ctime(&now), count, sum / 100, (sum < 0 ? -sum : sum) % 100);
        fclose(f);
    }
    count = sum = 0;
    totals(&c, &count, &sum, 1);
    return answer(TCS_OK, rc);
}
