// Stand-in for the performance counter ActiveX object that AxMideVo.AxZenlanoPerformanceCounter
// hosts: the time between StartCount and StopCount, in milliseconds.
namespace Stubs
{
    using System.Diagnostics;
    using System.Runtime.InteropServices;

    [Guid("25EC6C99-2F1E-4823-9FE8-3E5E23A412E7")]
    public class ZenlanoPerformanceCounter : MideVo.IZenlanoPerformanceCounter
    {
        private readonly Stopwatch stopwatch = new Stopwatch();

        public void StartCount()
        {
            this.stopwatch.Restart();
        }

        public void StopCount(out double dTime)
        {
            this.stopwatch.Stop();
            dTime = this.stopwatch.Elapsed.TotalMilliseconds;
        }

        public void GetErrReport(ref int lpErrorCode)
        {
            lpErrorCode = 0;
        }
    }
}
