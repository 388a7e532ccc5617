/*
 * Stand-in for the desktop board and its QstTune.dll fan-control driver.
 *
 * The program binds to QstTune.dll with VB Declare (src/frmWizard.vb); under Mono that name is
 * looked up as libQstTune.so beside GalriRio.exe.  Build:
 *     gcc -shared -fPIC -O2 -o libQstTune.so qsttune.c -lm
 * Only the functions src declares are exported: Boolean is a 32-bit int, Single a float and a
 * ByRef String a char** (a pointer to the narrow string).  Paths may use '\' as separator.
 *
 * The board (physics and settings) is read on first use from the INI file that the environment
 * variable QSTTUNE_BOARD names (see board.ini for the keys).  There is no thread: every call first
 * advances the model to the current wall-clock time (times TimeScale) in 0.1 s steps.
 *   - Each temperature follows a first-order lag (TimeConstant) toward
 *       Ambient + (IdleRise + (LoadRise - IdleRise) * load / 100) * (1 - sum_c Cool_c * duty_c / 100)
 *     where load is the MaxPower level (0 when stopped).  A sensor with Reading=0 reads -1000.
 *   - A fan follows its controller's duty (MaxRPM * duty / 100, 1 s lag); Tach=0 reads -1000.
 *   - SetPWMDuty holds a controller at a duty; SetPWMAuto gives it to the firmware: a PID per
 *     enabled sensor on e = reading - limit (the CPU sensor's limit is Limit + TcontrolOffset,
 *     as the wizard shows it), demand = Kp*e + (Ki/10)*integral(e dt) + (Kd/100)*dT/dt (t in s),
 *     clamped to 0..100 %.  A controller runs at Min + (Max - Min) * (largest of
 *     Weight_s / 100 * demand_s) / 100; in mode 1 (Off) it stops while that is 0 and runs at
 *     least at On otherwise.
 *   - BeginLogging writes a header, then one line of all readings every Rate ms of model time.
 */
#include <math.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define MAXS 12
#define MAXC 8
#define MAXF 8
#define NA (-1000.0f)
#define STEP 0.1
#define FAN_TAU 1.0

typedef struct {
    int usage, enabled; float limit, kp, ki, kd;        /* settings */
    int reading; double idle, load, cool[MAXC];          /* physics */
    double t, integ, demand;                             /* state */
} Sensor;

typedef struct {
    int usage, mode, freq; float min, on, max, weight[MAXS]; /* settings */
    int manual; double duty;                                /* state */
} Ctrl;

typedef struct {
    int usage;                                          /* setting */
    int ctrl, tach; double maxrpm;                      /* physics */
    double rpm;                                         /* state */
} Fan;

static int loaded, ns, nc, nf, need_update, need_write, maxpower_on, logging;
static double ambient = 25, tau = 6, timescale = 1, load, now_t, log_next, log_rate, log_first;
static float tcontrol;
static time_t log_wall;
static FILE *logfile;
static Sensor S[MAXS];
static Ctrl C[MAXC];
static Fan F[MAXF];

/* ---- INI files: [Section] and Key=Value lines, ';' or '#' starts a comment ---- */

typedef struct { char sect[32], key[32]; double val; } Entry;
typedef struct { Entry *e; int n; } Ini;

static int ini_load(const char *path, Ini *ini)
{
    char line[512], sect[32] = "", *p, *q;
    FILE *f = fopen(path, "r");
    ini->e = NULL; ini->n = 0;
    if (!f) return 0;
    while (fgets(line, sizeof line, f)) {
        for (p = line; *p == ' ' || *p == '\t'; p++) ;
        if (*p == '[' && (q = strchr(p, ']'))) { *q = 0; snprintf(sect, sizeof sect, "%.31s", p + 1); continue; }
        if (*p == ';' || *p == '#' || !(q = strchr(p, '='))) continue;
        *q = 0;
        for (char *r = q - 1; r >= p && (*r == ' ' || *r == '\t'); r--) *r = 0;
        ini->e = realloc(ini->e, (ini->n + 1) * sizeof(Entry));
        snprintf(ini->e[ini->n].sect, 32, "%s", sect);
        snprintf(ini->e[ini->n].key, 32, "%.31s", p);
        ini->e[ini->n++].val = atof(q + 1);
    }
    fclose(f);
    return 1;
}

/* Sets *v from [sect] key and returns 1 when the key is there; leaves *v alone otherwise. */
static int ini_get(const Ini *ini, const char *sect, const char *key, double *v)
{
    for (int i = 0; i < ini->n; i++)
        if (!strcasecmp(ini->e[i].sect, sect) && !strcasecmp(ini->e[i].key, key)) { *v = ini->e[i].val; return 1; }
    return 0;
}

#define GETI(sec, key, var) (ini_get(ini, sec, key, &v) ? ((var) = (int)v, 1) : 0)
#define GETF(sec, key, var) (ini_get(ini, sec, key, &v) ? ((var) = v, 1) : 0)

static int read_settings(const Ini *ini)
{
    char sec[32], key[32]; double v; int found = 0;
    found += GETF("Board", "TcontrolOffset", tcontrol);
    for (int i = 0; i < ns; i++) {
        snprintf(sec, sizeof sec, "Sensor%d", i);
        found += GETI(sec, "Usage", S[i].usage) + GETF(sec, "Limit", S[i].limit) + GETI(sec, "Enabled", S[i].enabled)
               + GETF(sec, "Kp", S[i].kp) + GETF(sec, "Ki", S[i].ki) + GETF(sec, "Kd", S[i].kd);
    }
    for (int c = 0; c < nc; c++) {
        snprintf(sec, sizeof sec, "Controller%d", c);
        found += GETI(sec, "Usage", C[c].usage) + GETI(sec, "Mode", C[c].mode) + GETI(sec, "Frequency", C[c].freq)
               + GETF(sec, "Min", C[c].min) + GETF(sec, "On", C[c].on) + GETF(sec, "Max", C[c].max);
        for (int s = 0; s < ns; s++) {
            snprintf(key, sizeof key, "Weight%d", s);
            found += GETF(sec, key, C[c].weight[s]);
        }
    }
    for (int f = 0; f < nf; f++) {
        snprintf(sec, sizeof sec, "Fan%d", f);
        found += GETI(sec, "Usage", F[f].usage);
    }
    return found;
}

static void read_physics(const Ini *ini)
{
    char sec[32], key[32]; double v;
    GETF("Board", "Ambient", ambient); GETF("Board", "TimeConstant", tau); GETF("Board", "TimeScale", timescale);
    GETI("Board", "Sensors", ns); GETI("Board", "Controllers", nc); GETI("Board", "Fans", nf);
    if (ns > MAXS) ns = MAXS;
    if (nc > MAXC) nc = MAXC;
    if (nf > MAXF) nf = MAXF;
    for (int i = 0; i < ns; i++) {
        snprintf(sec, sizeof sec, "Sensor%d", i);
        S[i].reading = 1; GETI(sec, "Reading", S[i].reading);
        GETF(sec, "IdleRise", S[i].idle); GETF(sec, "LoadRise", S[i].load);
        for (int c = 0; c < nc; c++) { snprintf(key, sizeof key, "Cool%d", c); GETF(sec, key, S[i].cool[c]); }
    }
    for (int f = 0; f < nf; f++) {
        snprintf(sec, sizeof sec, "Fan%d", f);
        F[f].tach = 1; GETI(sec, "Tach", F[f].tach);
        GETI(sec, "Controller", F[f].ctrl); GETF(sec, "MaxRPM", F[f].maxrpm);
    }
}

/* Writes the settings, and with physics set the board's physics too. */
static int write_ini(const char *path, int physics)
{
    FILE *f = fopen(path, "w");
    if (!f) return 0;
    fprintf(f, physics ? "; Stand-in board for the QstTune.dll driver: physics and settings (written by PutConfig)\n"
                       : "; QstTune settings (written by WriteConfig)\n");
    fprintf(f, "[Board]\n");
    if (physics)
        fprintf(f, "Ambient=%g\nTimeConstant=%g\nTimeScale=%g\nSensors=%d\nControllers=%d\nFans=%d\n", ambient, tau,
                timescale, ns, nc, nf);
    fprintf(f, "TcontrolOffset=%g\n", tcontrol);
    for (int i = 0; i < ns; i++) {
        fprintf(f, "\n[Sensor%d]\nUsage=%d\nLimit=%g\nEnabled=%d\nKp=%g\nKi=%g\nKd=%g\n", i, S[i].usage,
                S[i].limit, S[i].enabled, S[i].kp, S[i].ki, S[i].kd);
        if (physics) {
            fprintf(f, "Reading=%d\nIdleRise=%g\nLoadRise=%g\n", S[i].reading, S[i].idle, S[i].load);
            for (int c = 0; c < nc; c++) fprintf(f, "Cool%d=%g\n", c, S[i].cool[c]);
        }
    }
    for (int c = 0; c < nc; c++) {
        fprintf(f, "\n[Controller%d]\nUsage=%d\nMode=%d\nFrequency=%d\nMin=%g\nOn=%g\nMax=%g\n", c, C[c].usage,
                C[c].mode, C[c].freq, C[c].min, C[c].on, C[c].max);
        for (int s = 0; s < ns; s++) fprintf(f, "Weight%d=%g\n", s, C[c].weight[s]);
    }
    for (int i = 0; i < nf; i++) {
        fprintf(f, "\n[Fan%d]\nUsage=%d\n", i, F[i].usage);
        if (physics) fprintf(f, "Controller=%d\nMaxRPM=%g\nTach=%d\n", F[i].ctrl, F[i].maxrpm, F[i].tach);
    }
    return fclose(f) == 0;
}

/* A path from the program, with '\' turned into '/' as the Windows DLL would read it. */
static const char *unix_path(char **p, char *buf, size_t size)
{
    if (!p || !*p) return "";
    snprintf(buf, size, "%s", *p);
    for (char *q = buf; *q; q++) if (*q == '\\') *q = '/';
    return buf;
}

/* ---- the model ---- */

static double mono_now(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (ts.tv_sec + ts.tv_nsec / 1e9) * timescale;
}

static double steady_temp(int i)
{
    double cooled = 0;
    for (int c = 0; c < nc; c++) cooled += S[i].cool[c] * C[c].duty / 100;
    return ambient + (S[i].idle + (S[i].load - S[i].idle) * load / 100) * (1 - cooled);
}

/* The firmware: each enabled sensor's PID demand, then the duty of every controller in auto. */
static void firmware(double dt)
{
    for (int i = 0; i < ns; i++) {
        Sensor *s = &S[i];
        double e, rate = 0;
        if (!s->reading || !s->enabled) { s->integ = s->demand = 0; continue; }
        e = s->t - s->limit - (s->usage == 1 || s->usage == 2 ? tcontrol : 0);
        if (dt > 0) rate = (steady_temp(i) - s->t) / tau; /* dT/dt of the reading */
        s->integ += s->ki / 10 * e * dt;
        s->integ = fmin(fmax(s->integ, 0), 100);
        s->demand = fmin(fmax(s->kp * e + s->integ + s->kd / 100 * rate, 0), 100);
    }
    for (int c = 0; c < nc; c++) {
        double x = 0;
        if (C[c].manual) continue;
        for (int i = 0; i < ns; i++) x = fmax(x, C[c].weight[i] / 100 * S[i].demand);
        C[c].duty = C[c].min + (C[c].max - C[c].min) * x / 100;
        if (C[c].mode == 1) C[c].duty = x > 0 ? fmax(C[c].duty, C[c].on) : 0;
    }
}

static double fan_target(int f)
{
    return F[f].ctrl >= 0 && F[f].ctrl < nc ? F[f].maxrpm * C[F[f].ctrl].duty / 100 : 0;
}

static void log_line(void);

static void step(void)
{
    double a = 1 - exp(-STEP / tau), b = 1 - exp(-STEP / FAN_TAU);
    firmware(STEP);
    for (int i = 0; i < ns; i++) S[i].t += (steady_temp(i) - S[i].t) * a;
    for (int f = 0; f < nf; f++) F[f].rpm += (fan_target(f) - F[f].rpm) * b;
    now_t += STEP;
    while (logging && now_t >= log_next) { log_line(); log_next += log_rate; }
}

/* Loads the board on first use, then brings the model up to the current time. */
static void board(void)
{
    if (!loaded) {
        Ini ini; const char *path = getenv("QSTTUNE_BOARD");
        loaded = 1;
        if (path && ini_load(path, &ini)) { read_physics(&ini); read_settings(&ini); free(ini.e); }
        load = 0;
        firmware(0);
        for (int i = 0; i < ns; i++) S[i].t = steady_temp(i);
        for (int f = 0; f < nf; f++) F[f].rpm = fan_target(f);
        now_t = mono_now();
        return;
    }
    for (double t = mono_now(); now_t + STEP <= t;) step();
}

/* ---- exported functions ---- */

#define SENSOR_OK(i) (board(), (i) >= 0 && (i) < ns)
#define CTRL_OK(i) (board(), (i) >= 0 && (i) < nc)
#define FAN_OK(i) (board(), (i) >= 0 && (i) < nf)
#define CHANGED (need_update = need_write = 1)

int GetTempCount(void) { board(); return ns; }
int GetPWMCount(void) { board(); return nc; }
int GetFanCount(void) { board(); return nf; }

int GetTempUsage(int i) { return SENSOR_OK(i) ? S[i].usage : (int)NA; }
int GetPWMUsage(int i) { return CTRL_OK(i) ? C[i].usage : (int)NA; }
int GetFanUsage(int i) { return FAN_OK(i) ? F[i].usage : (int)NA; }
int GetPWMMode(int i) { return CTRL_OK(i) ? C[i].mode : (int)NA; }
int GetPWMFrequency(int i) { return CTRL_OK(i) ? C[i].freq : (int)NA; }

float GetTempLimit(int i) { return SENSOR_OK(i) ? S[i].limit : NA; }
float GetTempKp(int i) { return SENSOR_OK(i) ? S[i].kp : NA; }
float GetTempKi(int i) { return SENSOR_OK(i) ? S[i].ki : NA; }
float GetTempKd(int i) { return SENSOR_OK(i) ? S[i].kd : NA; }
float GetTempReading(int i) { return SENSOR_OK(i) && S[i].reading ? (float)S[i].t : NA; }
float GetPWMDuty(int i) { return CTRL_OK(i) ? (float)C[i].duty : NA; }
float GetPWMDutyMin(int i) { return CTRL_OK(i) ? C[i].min : NA; }
float GetPWMDutyOn(int i) { return CTRL_OK(i) ? C[i].on : NA; }
float GetPWMDutyMax(int i) { return CTRL_OK(i) ? C[i].max : NA; }
float GetFanReading(int i) { return FAN_OK(i) && F[i].tach ? (float)F[i].rpm : NA; }
float GetCPUTcontrol(void) { board(); return tcontrol; }

int SetTempUsage(int i, int usage) { if (!SENSOR_OK(i)) return 0; S[i].usage = usage; CHANGED; return 1; }
int SetTempLimit(int i, float limit) { if (!SENSOR_OK(i)) return 0; S[i].limit = limit; CHANGED; return 1; }
int SetTempKp(int i, float gain) { if (!SENSOR_OK(i)) return 0; S[i].kp = gain; CHANGED; return 1; }
int SetTempKi(int i, float gain) { if (!SENSOR_OK(i)) return 0; S[i].ki = gain; CHANGED; return 1; }
int SetTempKd(int i, float gain) { if (!SENSOR_OK(i)) return 0; S[i].kd = gain; CHANGED; return 1; }
int DisableTemp(int i) { if (!SENSOR_OK(i)) return 0; S[i].enabled = 0; CHANGED; return 1; }
int ReenableTemp(int i) { if (!SENSOR_OK(i)) return 0; S[i].enabled = 1; CHANGED; return 1; }
int SetPWMUsage(int i, int usage) { if (!CTRL_OK(i)) return 0; C[i].usage = usage; CHANGED; return 1; }
int SetPWMMode(int i, int mode) { if (!CTRL_OK(i)) return 0; C[i].mode = mode; CHANGED; return 1; }
int SetPWMFrequency(int i, int freq) { if (!CTRL_OK(i)) return 0; C[i].freq = freq; CHANGED; return 1; }
int SetPWMDutyMin(int i, float duty) { if (!CTRL_OK(i)) return 0; C[i].min = duty; CHANGED; return 1; }
int SetPWMDutyOn(int i, float duty) { if (!CTRL_OK(i)) return 0; C[i].on = duty; CHANGED; return 1; }
int SetPWMDutyMax(int i, float duty) { if (!CTRL_OK(i)) return 0; C[i].max = duty; CHANGED; return 1; }
int SetFanUsage(int i, int usage) { if (!FAN_OK(i)) return 0; F[i].usage = usage; CHANGED; return 1; }

int SetPWMWeighting(int i, int sensor, float weight)
{
    if (!CTRL_OK(i) || sensor < 0 || sensor >= ns) return 0;
    C[i].weight[sensor] = weight;
    CHANGED;
    return 1;
}

int SetPWMDuty(int i, float duty) { if (!CTRL_OK(i)) return 0; C[i].manual = 1; C[i].duty = duty; return 1; }
int SetPWMAuto(int i) { if (!CTRL_OK(i)) return 0; C[i].manual = 0; return 1; }

int StartMaxPower(int power)
{
    board();
    if (power < 0 || power > 100) return 0;
    load = power;
    maxpower_on = 1;
    return 1;
}

int StopMaxPower(void)
{
    board();
    if (!maxpower_on) return 0;
    maxpower_on = 0;
    load = 0;
    return 1;
}

int IsMaxPower(void) { board(); return maxpower_on; }

int NeedUpdate(void) { board(); return need_update; }
int NeedWrite(void) { board(); return need_write; }

int PutConfig(void)
{
    const char *path = getenv("QSTTUNE_BOARD");
    board();
    if (!path || !write_ini(path, 1)) return 0;
    need_update = 0;
    return 1;
}

int WriteConfig(char **file)
{
    char buf[4096];
    board();
    if (!write_ini(unix_path(file, buf, sizeof buf), 0)) return 0;
    need_write = 0;
    return 1;
}

int ReadConfig(char **file)
{
    char buf[4096]; Ini ini; int found;
    board();
    if (!ini_load(unix_path(file, buf, sizeof buf), &ini)) return 0;
    found = read_settings(&ini);
    free(ini.e);
    if (!found) return 0;
    need_update = 1;
    need_write = 0;
    return 1;
}

/* ---- data log ---- */

static void log_line(void)
{
    char stamp[32];
    time_t wall = log_wall + (time_t)(log_next - log_first);
    strftime(stamp, sizeof stamp, "%Y-%m-%d %H:%M:%S", localtime(&wall));
    fprintf(logfile, "%s,%.1f", stamp, log_next - log_first);
    for (int i = 0; i < ns; i++) fprintf(logfile, ",%.2f", S[i].reading ? S[i].t : NA);
    for (int c = 0; c < nc; c++) fprintf(logfile, ",%.2f", C[c].duty);
    for (int f = 0; f < nf; f++) fprintf(logfile, ",%.0f", F[f].tach ? F[f].rpm : NA);
    fprintf(logfile, ",%.0f\n", load);
    fflush(logfile);
}

int EndLogging(void)
{
    board();
    if (!logging) return 0;
    logging = 0;
    fclose(logfile);
    return 1;
}

int BeginLogging(char **file, int append, int rate)
{
    char buf[4096];
    board();
    if (rate <= 0) return 0;
    if (logging) EndLogging();
    if (!(logfile = fopen(unix_path(file, buf, sizeof buf), append ? "a" : "w"))) return 0;
    fprintf(logfile, "Time,Seconds");
    for (int i = 0; i < ns; i++) fprintf(logfile, ",Temp%d (C)", i + 1);
    for (int c = 0; c < nc; c++) fprintf(logfile, ",PWM%d (%%)", c + 1);
    for (int f = 0; f < nf; f++) fprintf(logfile, ",Fan%d (RPM)", f + 1);
    fprintf(logfile, ",MaxPower (%%)\n");
    log_rate = rate / 1000.0;
    log_first = log_next = now_t;
    log_wall = time(NULL);
    logging = 1;
    log_line();
    log_next += log_rate;
    return 1;
}

int IsLogging(void) { board(); return logging; }
