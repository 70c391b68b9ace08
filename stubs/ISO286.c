/* Stand-in for ISO286.dll (Windows only, not to be had here): standard tolerances and limit
 * deviations of ISO 286-1 for nominal sizes up to 500 mm, in micrometres, as statTol calls them
 * through src/DLL_Importe.vb; built as libISO286.so. Anything outside the tables gives NaN. */
#include <ctype.h>
#include <math.h>
#include <stdlib.h>
#include <string.h>

#define X NAN

/* Upper ends of the main size ranges and of the intermediate ones (mm, "over .. up to"). */
static const double main_ranges[13] = {3, 6, 10, 18, 30, 50, 80, 120, 180, 250, 315, 400, 500};
static const double fine_ranges[25] = {3, 6, 10, 14, 18, 24, 30, 40, 50, 65, 80, 100, 120, 140,
                                       160, 180, 200, 225, 250, 280, 315, 355, 400, 450, 500};

/* Standard tolerances IT01, IT0, IT1 .. IT18 over the main size ranges. */
static const double it[20][13] = {
    {0.3, 0.4, 0.4, 0.5, 0.6, 0.6, 0.8, 1, 1.2, 2, 2.5, 3, 4},
    {0.5, 0.6, 0.6, 0.8, 1, 1, 1.2, 1.5, 2, 3, 4, 5, 6},
    {0.8, 1, 1, 1.2, 1.5, 1.5, 2, 2.5, 3.5, 4.5, 6, 7, 8},
    {1.2, 1.5, 1.5, 2, 2.5, 2.5, 3, 4, 5, 7, 8, 9, 10},
    {2, 2.5, 2.5, 3, 4, 4, 5, 6, 8, 10, 12, 13, 15},
    {3, 4, 4, 5, 6, 7, 8, 10, 12, 14, 16, 18, 20},
    {4, 5, 6, 8, 9, 11, 13, 15, 18, 20, 23, 25, 27},
    {6, 8, 9, 11, 13, 16, 19, 22, 25, 29, 32, 36, 40},
    {10, 12, 15, 18, 21, 25, 30, 35, 40, 46, 52, 57, 63},
    {14, 18, 22, 27, 33, 39, 46, 54, 63, 72, 81, 89, 97},
    {25, 30, 36, 43, 52, 62, 74, 87, 100, 115, 130, 140, 155},
    {40, 48, 58, 70, 84, 100, 120, 140, 160, 185, 210, 230, 250},
    {60, 75, 90, 110, 130, 160, 190, 220, 250, 290, 320, 360, 400},
    {100, 120, 150, 180, 210, 250, 300, 350, 400, 460, 520, 570, 630},
    {140, 180, 220, 270, 330, 390, 460, 540, 630, 720, 810, 890, 970},
    {250, 300, 360, 430, 520, 620, 740, 870, 1000, 1150, 1300, 1400, 1550},
    {400, 480, 580, 700, 840, 1000, 1200, 1400, 1600, 1850, 2100, 2300, 2500},
    {600, 750, 900, 1100, 1300, 1600, 1900, 2200, 2500, 2900, 3200, 3600, 4000},
    {1000, 1200, 1500, 1800, 2100, 2500, 3000, 3500, 4000, 4600, 5200, 5700, 6300},
    {1400, 1800, 2200, 2700, 3300, 3900, 4600, 5400, 6300, 7200, 8100, 8900, 9700}};

/* Fundamental deviations of the shafts: upper deviation es for a to h, lower deviation ei for
 * m to zc, over the main (fine = 0) or the intermediate size ranges (fine = 1). */
typedef struct {
    const char *letter;
    int lower, fine;
    double v[25];
} Deviation;

static const Deviation shafts[] = {
    {"a", 0, 1, {-270, -270, -280, -290, -290, -300, -300, -310, -320, -340, -360, -380, -410,
                 -460, -520, -580, -660, -740, -820, -920, -1050, -1200, -1350, -1500, -1650}},
    {"b", 0, 1, {-140, -140, -150, -150, -150, -160, -160, -170, -180, -190, -200, -220, -240,
                 -260, -280, -310, -340, -380, -420, -480, -540, -600, -680, -760, -840}},
    {"c", 0, 1, {-60, -70, -80, -95, -95, -110, -110, -120, -130, -140, -150, -170, -180,
                 -200, -210, -230, -240, -260, -280, -300, -330, -360, -400, -440, -480}},
    {"cd", 0, 0, {-34, -46, -56, X, X, X, X, X, X, X, X, X, X}},
    {"d", 0, 0, {-20, -30, -40, -50, -65, -80, -100, -120, -145, -170, -190, -210, -230}},
    {"e", 0, 0, {-14, -20, -25, -32, -40, -50, -60, -72, -85, -100, -110, -125, -135}},
    {"ef", 0, 0, {-10, -14, -18, X, X, X, X, X, X, X, X, X, X}},
    {"f", 0, 0, {-6, -10, -13, -16, -20, -25, -30, -36, -43, -50, -56, -62, -68}},
    {"fg", 0, 0, {-4, -6, -8, X, X, X, X, X, X, X, X, X, X}},
    {"g", 0, 0, {-2, -4, -5, -6, -7, -9, -10, -12, -14, -15, -17, -18, -20}},
    {"h", 0, 0, {0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0}},
    {"m", 1, 0, {2, 4, 6, 7, 8, 9, 11, 13, 15, 17, 20, 21, 23}},
    {"n", 1, 0, {4, 8, 10, 12, 15, 17, 20, 23, 27, 31, 34, 37, 40}},
    {"p", 1, 0, {6, 12, 15, 18, 22, 26, 32, 37, 43, 50, 56, 62, 68}},
    {"r", 1, 1, {10, 15, 19, 23, 23, 28, 28, 34, 34, 41, 43, 51, 54,
                 63, 65, 68, 77, 80, 84, 94, 98, 108, 114, 126, 132}},
    {"s", 1, 1, {14, 19, 23, 28, 28, 35, 35, 43, 43, 53, 59, 71, 79,
                 92, 100, 108, 122, 130, 140, 158, 170, 190, 208, 232, 252}},
    {"t", 1, 1, {X, X, X, X, X, X, 41, 48, 54, 66, 75, 91, 104,
                 122, 134, 146, 166, 180, 196, 218, 240, 268, 294, 330, 360}},
    {"u", 1, 1, {18, 23, 28, 33, 33, 41, 48, 60, 70, 87, 102, 124, 144,
                 170, 190, 210, 236, 258, 284, 315, 350, 390, 435, 490, 540}},
    {"v", 1, 1, {X, X, X, X, 39, 47, 55, 68, 81, 102, 120, 146, 172,
                 202, 228, 252, 284, 310, 340, 385, 425, 475, 530, 595, 660}},
    {"x", 1, 1, {20, 28, 34, 40, 45, 54, 64, 80, 97, 122, 146, 178, 210,
                 248, 280, 310, 350, 385, 425, 475, 525, 590, 660, 740, 820}},
    {"y", 1, 1, {X, X, X, X, X, 63, 75, 94, 114, 144, 174, 214, 254,
                 300, 340, 380, 425, 470, 520, 580, 650, 730, 820, 920, 1000}},
    {"z", 1, 1, {26, 35, 42, 50, 60, 73, 88, 112, 136, 172, 210, 258, 310,
                 365, 415, 465, 520, 575, 640, 710, 790, 900, 1000, 1100, 1250}},
    {"za", 1, 1, {32, 42, 52, 64, 77, 98, 118, 148, 180, 226, 274, 335, 400,
                  470, 535, 600, 670, 740, 820, 920, 1000, 1150, 1300, 1450, 1600}},
    {"zb", 1, 1, {40, 50, 67, 90, 108, 136, 160, 200, 242, 300, 360, 445, 525,
                  620, 700, 780, 880, 960, 1050, 1200, 1300, 1500, 1650, 1850, 2100}},
    {"zc", 1, 1, {60, 80, 97, 130, 150, 188, 218, 274, 325, 405, 480, 585, 690,
                  800, 900, 1000, 1150, 1250, 1350, 1550, 1700, 1900, 2100, 2400, 2600}}};

/* Lower deviation ei of k for IT4 to IT7; upper deviations ES of J6, J7, J8; lower deviations ei
 * of j5 and j6, j7, j8; all over the main size ranges. */
static const double k47[13] = {0, 1, 1, 1, 2, 2, 2, 3, 3, 4, 4, 4, 5};
static const double holes_j[3][13] = {{2, 5, 5, 6, 8, 10, 13, 16, 18, 22, 25, 29, 33},
                                      {4, 6, 8, 10, 12, 14, 18, 22, 26, 30, 36, 39, 43},
                                      {6, 10, 12, 15, 20, 24, 28, 34, 41, 47, 55, 60, 66}};
static const double shafts_j[3][13] = {{-2, -2, -2, -3, -4, -5, -7, -9, -11, -13, -16, -18, -20},
                                       {-4, -4, -5, -6, -8, -10, -12, -15, -18, -21, -26, -28, -32},
                                       {-6, X, X, X, X, X, X, X, X, X, X, X, X}};

static int range_of(double n, const double *ends, int count)
{
    int i;

    if (!(n >= 0))
        return -1;
    for (i = 0; i < count; i++)
        if (n <= ends[i])
            return i;
    return -1;
}

/* Row of the grade in it[]: "IT01" 0, "IT0" 1, "IT1" .. "IT18" 2 .. 19; -1 otherwise. */
static int grade_of(const char *s)
{
    char *end;
    long g;

    if (s == NULL || strncmp(s, "IT", 2) != 0 || !isdigit((unsigned char)s[2]))
        return -1;
    if (strcmp(s + 2, "01") == 0)
        return 0;
    g = strtol(s + 2, &end, 10);
    if (*end != '\0' || g > 18 || (s[2] == '0' && s[3] != '\0'))
        return -1;
    return (int)g + 1;
}

/* Fundamental deviation of class k (µm) in the grade row g; *lower tells whether it is the lower
 * limit deviation (otherwise the upper one). NaN where ISO 286-1 gives none. */
static double fundamental(double n, const char *k, int g, int *lower)
{
    char letter[3];
    int hole, m = range_of(n, main_ranges, 13), f = range_of(n, fine_ranges, 25), i;
    double delta, es;

    if (k == NULL || k[0] == '\0' || strlen(k) > 2 || m < 0 || g < 0)
        return NAN;
    hole = isupper((unsigned char)k[0]);
    for (i = 0; k[i] != '\0'; i++)
        letter[i] = (char)tolower((unsigned char)k[i]);
    letter[i] = '\0';
    if (strcmp(letter, "cz") == 0)
        strcpy(letter, "zc");
    /* Δ = ITn - ITn-1, none up to 3 mm. Row g is the grade IT(g - 1). */
    delta = (m > 0 && g > 0) ? it[g][m] - it[g - 1][m] : 0;

    if (strcmp(letter, "js") == 0) {
        *lower = hole;
        return hole ? -it[g][m] / 2 : it[g][m] / 2;
    }
    if (strcmp(letter, "j") == 0) {
        *lower = !hole;
        if (hole)
            return (g >= 7 && g <= 9) ? holes_j[g - 7][m] : NAN;
        return (g >= 6 && g <= 9) ? shafts_j[g <= 7 ? 0 : g - 7][m] : NAN;
    }
    if (strcmp(letter, "k") == 0) {
        *lower = !hole;
        if (!hole)
            return (g >= 5 && g <= 8) ? k47[m] : 0;
        return g <= 9 ? delta - k47[m] : 0;
    }
    for (i = 0; i < (int)(sizeof shafts / sizeof shafts[0]); i++)
        if (strcmp(letter, shafts[i].letter) == 0)
            break;
    if (i == (int)(sizeof shafts / sizeof shafts[0]))
        return NAN;
    es = shafts[i].v[shafts[i].fine ? f : m];
    *lower = hole ? !shafts[i].lower : shafts[i].lower;
    if (!hole || !shafts[i].lower)
        return hole ? 0 - es : es;
    /* Holes M to ZC: ES = -ei, with Δ up to IT8 (M, N) or IT7 (P to ZC). */
    if (strcmp(letter, "m") == 0) {
        if (g == 7 && m == 10)
            return -9; /* M6 over 250 up to 315 mm */
        return g <= 9 ? delta - es : 0 - es;
    }
    if (strcmp(letter, "n") == 0)
        return g <= 9 ? delta - es : (m == 0 ? 0 - es : 0);
    return g <= 8 ? delta - es : 0 - es;
}

double Tolerance(double N, const char *IT)
{
    int g = grade_of(IT), m = range_of(N, main_ranges, 13);

    return (g < 0 || m < 0) ? NAN : it[g][m];
}

double ES(double N, const char *K, const char *IT)
{
    int lower = 0;
    double fd = fundamental(N, K, grade_of(IT), &lower);

    return lower ? fd + Tolerance(N, IT) : fd;
}

double EI(double N, const char *K, const char *IT)
{
    int lower = 0;
    double fd = fundamental(N, K, grade_of(IT), &lower);

    return lower ? fd : fd - Tolerance(N, IT);
}
