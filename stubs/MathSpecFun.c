/* Stand-in for MathSpecFun.dll (Windows only, not to be had here): the normal distribution
 * functions that statTol calls through src/DLL_Importe.vb, built as libMathSpecFun.so. */
#include <math.h>

/* Distribution function of the normal distribution N(mu, sigma^2). */
double NormCDF(double x, double mu, double sigma)
{
    return 0.5 * erfc(-(x - mu) / (sigma * sqrt(2.0)));
}

/* Inverse of NormCDF in p, by bisection of the standard normal distribution function. */
double NormINV(double p, double mu, double sigma)
{
    double lo = -40.0, hi = 40.0;
    int i;

    if (!(p >= 0.0 && p <= 1.0))
        return NAN;
    if (p == 0.0)
        return -INFINITY;
    if (p == 1.0)
        return INFINITY;
    for (i = 0; i < 200 && lo < hi; i++) {
        double mid = 0.5 * (lo + hi);
        if (NormCDF(mid, 0.0, 1.0) < p)
            lo = mid;
        else
            hi = mid;
    }
    return mu + sigma * 0.5 * (lo + hi);
}
