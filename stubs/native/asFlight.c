/* Stand-in for asFlight.dll, the outside ball-flight library (Lib "asFlight.dll" in cAnalysis, cBallFlight
 * and vData; Mono loads this as libasFlight.so). A small golf-ball flight model:
 * - air: density of humid air from temperature, humidity and the barometer (read as a sea-level reading and
 *   reduced to the altitude); the wind blows at every height, its direction is where it comes from, clockwise
 *   from the target line (0 = headwind, 90 = from the right).
 * - flight: axes x downrange, y up, z offline (right positive); 1 ms time steps under gravity, drag
 *   CD = CD0 + CD1 S and lift CL = CL1 S^0.4 along w x v (S = r w / v, w the spin part across the flight);
 *   backspin turns about the level axis across the start line, positive side spin about the vertical axis
 *   curves the ball right, a positive side angle starts it right; the spin decays by SPIN_DECAY a second.
 * - ground: each landing is an impact with restitution e(vn) and friction MU which can leave the ball rolling
 *   (backspin takes speed off, or sends it back); once it bounces less than HOP m/s it rolls, slowing at ROLL g.
 * Inputs and outputs are in feet, ft/s, rpm and degrees as the callers use them; inside it works in SI. */
#include <math.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define PI 3.14159265358979323846
#define G 9.80665
#define R 0.021335       /* ball radius, m */
#define BALL_MASS 0.04593 /* kg */
#define FT 0.3048
#define DT 0.001
#define CD0 0.20
#define CD1 0.40
#define CL1 0.50
#define SPIN_DECAY 0.04
#define MU 0.5
#define HOP 0.6
#define ROLL 0.5
#define CLUB_COR 0.83
#define REC 20      /* a trajectory point every REC steps */
#define MAXREC 4000
#define MAXPTS 200  /* handed out in at most MAXPTS points */

typedef struct {
    double carry[3], rest[3], apex, time, descent; /* m, s, deg */
    int n;
    double rec[MAXREC][3];
} Flight;

static double weather[6] = {0, 70, 50, 29.92, 0, 0}; /* altitude ft, temperature F, humidity %, inHg, mph, deg */
static double rho = 1.2, wind[3];
static double clubMass = 200, clubLoft = 10;
static Flight last, scratch;
static int airReady, haveFlight, npts;
static double pts[MAXPTS][3];

static double norm(const double *a) { return sqrt(a[0] * a[0] + a[1] * a[1] + a[2] * a[2]); }
static void cross(const double *a, const double *b, double *c)
{
    c[0] = a[1] * b[2] - a[2] * b[1];
    c[1] = a[2] * b[0] - a[0] * b[2];
    c[2] = a[0] * b[1] - a[1] * b[0];
}

/* Air density (kg/m3) and wind (m/s) from the weather. */
static void air(void)
{
    double tc = (weather[1] - 32) / 1.8, tk = tc + 273.15, d = weather[5] * PI / 180, ws = weather[4] * 0.44704;
    double p = weather[3] * 3386.39 * pow(1 - 2.25577e-5 * weather[0] * FT, 5.25588);
    double pv = weather[2] / 100 * 610.78 * pow(10, 7.5 * tc / (tc + 237.3));
    rho = (p - pv) / (287.058 * tk) + pv / (461.495 * tk);
    wind[0] = -ws * cos(d);
    wind[1] = 0;
    wind[2] = -ws * sin(d);
    airReady = 1;
}

static void accel(const double *v, const double *w, double *a)
{
    double vr[3] = {v[0] - wind[0], v[1] - wind[1], v[2] - wind[2]}, f[3];
    double s = norm(vr), fn, k, cd, cl = 0;
    int i;
    a[0] = 0; a[1] = -G; a[2] = 0;
    if (s < 1e-9) return;
    cross(w, vr, f);
    fn = norm(f);
    k = 0.5 * rho * PI * R * R * s * s / BALL_MASS;
    cd = CD0 + CD1 * R * norm(w) / s;
    if (fn > 1e-12) cl = CL1 * pow(R * fn / (s * s), 0.4);
    for (i = 0; i < 3; i++) a[i] += k * (-cd * vr[i] / s + (cl > 0 ? cl * f[i] / fn : 0));
}

/* Flies one shot into f: speed ft/s, launch deg, backspin rpm, side spin rpm, side angle deg; with carryOnly it
 * stops at the first landing. */
static void simulate(Flight *f, double speed, double launch, double back, double side, double sideAngle, int carryOnly)
{
    double p[3] = {0, 0, 0}, q[3], v[3], w[3], a[3], dir[2] = {1, 0}, u;
    double la = launch * PI / 180, sa = sideAngle * PI / 180, wb = back * PI / 30, t = 0;
    int i, step = 0, landed = 0, bounces = 0;

    speed *= FT;
    v[0] = speed * cos(la) * cos(sa); v[1] = speed * sin(la); v[2] = speed * cos(la) * sin(sa);
    w[0] = -wb * sin(sa); w[1] = -side * PI / 30; w[2] = wb * cos(sa);
    memset(f, 0, sizeof(*f) - sizeof(f->rec));
    f->n = 1;
    memset(f->rec[0], 0, sizeof(f->rec[0]));
    for (;;) {
        accel(v, w, a);
        for (i = 0; i < 3; i++) {
            q[i] = p[i];
            v[i] += a[i] * DT;
            p[i] += v[i] * DT;
            w[i] *= 1 - SPIN_DECAY * DT;
        }
        t += DT;
        if (p[1] > f->apex) f->apex = p[1];
        if (p[1] < 0 && v[1] < 0) {
            /* landing: back to where the step crossed the ground, then the impact */
            double frac = q[1] / (q[1] - p[1]), h, vn = -v[1], e, c, j, axis[3], wt;
            for (i = 0; i < 3; i++) p[i] = q[i] + frac * (p[i] - q[i]);
            p[1] = 0;
            h = hypot(v[0], v[2]);
            if (!landed) {
                memcpy(f->carry, p, sizeof(p));
                f->time = t - DT + frac * DT;
                f->descent = atan2(vn, h) * 180 / PI;
                landed = 1;
                if (carryOnly) return;
            }
            dir[0] = h > 1e-9 ? v[0] / h : 1;
            dir[1] = h > 1e-9 ? v[2] / h : 0;
            axis[0] = -dir[1]; axis[1] = 0; axis[2] = dir[0];
            wt = w[0] * axis[0] + w[2] * axis[2];
            e = vn < 20 ? 0.51 - 0.0375 * vn + 0.000903 * vn * vn : 0.12;
            c = h + R * wt; /* speed of the contact point along the ground */
            j = c / 3.5;
            if (fabs(j) > MU * (1 + e) * vn) j = (j > 0 ? 1 : -1) * MU * (1 + e) * vn;
            h -= j;
            wt -= 2.5 * j / R;
            v[0] = dir[0] * h; v[1] = e * vn; v[2] = dir[1] * h;
            for (i = 0; i < 3; i++) w[i] = wt * axis[i];
            if (e * vn < HOP || ++bounces > 20) break;
        }
        if (++step % REC == 0 && f->n < MAXREC) memcpy(f->rec[f->n++], p, sizeof(p));
        if (t > 60) break;
    }
    /* roll along the ground at signed speed h until it stops */
    u = hypot(v[0], v[2]) * ((v[0] * dir[0] + v[2] * dir[1]) < 0 ? -1 : 1);
    {
        double dec = ROLL * G, tr = fabs(u) / dec, tt, s;
        for (tt = REC * DT; tt < tr && f->n < MAXREC - 1; tt += REC * DT) {
            s = u * tt - (u > 0 ? 1 : -1) * dec * tt * tt / 2;
            f->rec[f->n][0] = p[0] + dir[0] * s; f->rec[f->n][1] = 0; f->rec[f->n][2] = p[2] + dir[1] * s;
            f->n++;
        }
        s = u * u / (2 * dec) * (u > 0 ? 1 : -1);
        f->rest[0] = p[0] + dir[0] * s; f->rest[1] = 0; f->rest[2] = p[2] + dir[1] * s;
        memcpy(f->rec[f->n++], f->rest, sizeof(f->rest));
    }
}

int asSetWeather(double altitude, double temperature, double humidity, double barometer, double windMph, double windDeg)
{
    weather[0] = altitude; weather[1] = temperature; weather[2] = humidity;
    weather[3] = barometer; weather[4] = windMph; weather[5] = windDeg;
    air();
    return 1;
}

int asGetWeather(double *altitude, double *temperature, double *humidity, double *barometer, double *windMph, double *windDeg)
{
    *altitude = weather[0]; *temperature = weather[1]; *humidity = weather[2];
    *barometer = weather[3]; *windMph = weather[4]; *windDeg = weather[5];
    return 1;
}

/* Recomputes the air model from the weather last set. */
int asUpdateParameters(void)
{
    air();
    return 1;
}

int asSetClub(double mass, double loft)
{
    clubMass = mass; clubLoft = loft;
    return 1;
}

int asGetClub(double *mass, double *loft)
{
    *mass = clubMass; *loft = clubLoft;
    return 1;
}

/* Flies the shot and keeps it; returns the number of trajectory points (the whole path, thinned to MAXPTS). */
int asFlight(double speed, double launch, double back, double side, double sideAngle)
{
    int i, k;
    if (!airReady) air();
    simulate(&last, speed, launch, back, side, sideAngle, 0);
    npts = last.n < MAXPTS ? last.n : MAXPTS;
    for (i = 0; i < npts; i++) {
        k = npts < last.n ? (int)((double)i * (last.n - 1) / (npts - 1) + 0.5) : i;
        memcpy(pts[i], last.rec[k], sizeof(pts[i]));
    }
    haveFlight = 1;
    return npts;
}

static int flight(double unit, double *cdr, double *col, double *tdr, double *tol, double *roll, double *alt, double *t)
{
    *cdr = last.carry[0] / unit; *col = last.carry[2] / unit;
    *tdr = last.rest[0] / unit; *tol = last.rest[2] / unit;
    *roll = (last.rest[0] - last.carry[0]) / unit;
    *alt = last.apex / unit; *t = last.time;
    return haveFlight;
}

int asGetFlightFt(double *cdr, double *col, double *tdr, double *tol, double *roll, double *alt, double *t)
{
    return flight(FT, cdr, col, tdr, tol, roll, alt, t);
}

int asGetFlightYd(double *cdr, double *col, double *tdr, double *tol, double *roll, double *alt, double *t)
{
    return flight(3 * FT, cdr, col, tdr, tol, roll, alt, t);
}

/* Descent angle at the first landing, degrees below level. */
double asGetImpactAngle(void) { return last.descent; }

static int trajectory(double *buf, int n, int axis)
{
    int i;
    if (!buf || n < 0) return 0;
    if (n > npts) n = npts;
    for (i = 0; i < n; i++) buf[i] = pts[i][axis] / FT;
    return n;
}

int asGetTrajectoryDRFt(double *buf, int n) { return trajectory(buf, n, 0); }
int asGetTrajectoryOLFt(double *buf, int n) { return trajectory(buf, n, 2); }
int asGetTrajectoryAltFt(double *buf, int n) { return trajectory(buf, n, 1); }

/* For the club-ball impact (asGetShotAnalysis): a ball that grips a face hit at angle L off its normal leaves
 * with normal speed (1 + COR) V cos L / (1 + m/M), speed along the face (2/7) V sin L / (1 + m/M) and spin
 * (5/7) V sin L / (r (1 + m/M)); this gives spin ratio r w / v for L. */
static double spinRatio(double L)
{
    return 5.0 / 7 * sin(L) / hypot((1 + CLUB_COR) * cos(L), 2.0 / 7 * sin(L));
}

/* The angle L (rad) whose spin ratio is q. */
static double impactAngle(double q)
{
    double lo = 0, hi = PI / 2 - 1e-6, mid;
    int i;
    for (i = 0; i < 60; i++) {
        mid = (lo + hi) / 2;
        if (spinRatio(mid) < q) lo = mid; else hi = mid;
    }
    return lo;
}

/* Club delivery from the ball: the spin loft Ls (effective loft - angle of attack) and the face-to-path angle H
 * follow from backspin and side spin over ball speed; the club speed from the ball speed at the combined angle
 * acos(cos Ls cos H); the face turns the start line by atan((2/7) tan L / (1 + COR)) toward the path, so
 * effective loft = launch + that turn and face = side angle + its turn; attack = loft - Ls; path = face - H.
 * PTI = 100 x apex height / carry (the shot's trajectory height index, same units).
 * LE = 100 x carry / best carry, the best carry being the longest straight carry at this ball speed over launch
 * angle and backspin (a pattern search from the shot's own launch and spin), and never less than the shot's. */
int asGetShotAnalysis(double *speed, double *launch, double *back, double *side, double *sideAngle, double *clubSpeed,
                      double *pti, double *le, double *loft, double *attack, double *face, double *path)
{
    double v = *speed * FT, ls, hs, lt, turn, carry, best, la, sp, step[2] = {4, 1000}, c;
    int i, moved;
    if (v <= 0) return 0;
    ls = impactAngle(R * fabs(*back) * PI / 30 / v);
    hs = impactAngle(R * fabs(*side) * PI / 30 / v) * (*side < 0 ? -1 : 1);
    lt = acos(cos(ls) * cos(hs));
    *clubSpeed = *speed * (1 + BALL_MASS * 1000 / clubMass) / hypot((1 + CLUB_COR) * cos(lt), 2.0 / 7 * sin(lt));
    turn = atan(2.0 / 7 * tan(ls) / (1 + CLUB_COR)) * 180 / PI;
    *loft = *launch + turn;
    *attack = *loft - ls * 180 / PI;
    turn = atan(2.0 / 7 * tan(hs) / (1 + CLUB_COR)) * 180 / PI;
    *face = *sideAngle + turn;
    *path = *face - hs * 180 / PI;

    if (!airReady) air();
    simulate(&scratch, *speed, *launch, *back, *side, *sideAngle, 1);
    carry = scratch.carry[0];
    *pti = carry > 0 ? 100 * scratch.apex / carry : 0;
    la = *launch; sp = *back;
    simulate(&scratch, *speed, la, sp, 0, 0, 1);
    best = scratch.carry[0];
    while (step[0] > 0.05) {
        moved = 0;
        for (i = 0; i < 4; i++) {
            double l2 = la + (i == 0 ? step[0] : i == 1 ? -step[0] : 0), s2 = sp + (i == 2 ? step[1] : i == 3 ? -step[1] : 0);
            if (l2 < 0 || l2 > 60 || s2 < 0) continue;
            simulate(&scratch, *speed, l2, s2, 0, 0, 1);
            c = scratch.carry[0];
            if (c > best) { best = c; la = l2; sp = s2; moved = 1; }
        }
        if (!moved) { step[0] /= 2; step[1] /= 2; }
    }
    if (best < carry) best = carry;
    *le = best > 0 ? 100 * carry / best : 0;
    return 1;
}

/* Writes the last trajectory as text: point, downrange, offline, height in feet. */
int asSaveFlight(const char *file)
{
    char path[1024];
    FILE *fp;
    int i;
    if (!file || !haveFlight) return 0;
    strncpy(path, file, sizeof(path) - 1);
    path[sizeof(path) - 1] = 0;
    for (i = 0; path[i]; i++) if (path[i] == '\\') path[i] = '/';
    if (!(fp = fopen(path, "w"))) return 0;
    fprintf(fp, "point\tdownrange_ft\toffline_ft\theight_ft\n");
    for (i = 0; i < npts; i++) fprintf(fp, "%d\t%.2f\t%.2f\t%.2f\n", i, pts[i][0] / FT, pts[i][2] / FT, pts[i][1] / FT);
    return fclose(fp) == 0;
}

/* The version; Mono frees the returned string, so it is heap memory. */
char *asGetVersion(void)
{
    const char *version = "asFlight stand-in 1.0";
    char *s = malloc(strlen(version) + 1);
    if (s) strcpy(s, version);
    return s;
}
