/*
 * Declares a numeric scale whose minimum, maximum and ScaleType are set together. It also has a
 * period and a reference point, and writes period limits and mapped values back through ref
 * doubles.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
  public interface IScale
  {
    CSmartPtr_CBaseObject_IBaseObject BaseObject();

    /// <summary>
    /// Minimum, maximum and type are set in one call that returns a one-byte bool. GetScaleType and
    /// GetDisplayScaleType read the type separately.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    bool SetScale(double dScaleMin,
                  double dScaleMax,
                  ScaleType eScaleType);

    ScaleType GetScaleType();

    ScaleType GetDisplayScaleType();

    double GetScaleMin();

    double GetScaleMax();

    void SetPeriod(double dPeriod);

    double GetPeriod();

    void SetRefPoint(double dRefPoint);

    double GetRefPoint();

    void GetPeriodLimits(double dPeriodNr,
                         ref double dMinValue,
                         ref double dMaxValue);

    void MapValueToPeriodNr(double dPeriodNr,
                            double dValue,
                            ref double dMappedValue);

    [return: MarshalAs(UnmanagedType.U1)]
    bool IsDescending();

    void GetLimitsOfScaleType(ref double dLimitMin,
                              ref double dLimitMax);
  }
}
