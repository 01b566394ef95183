// Stand-in for the FvRectangle coclass of the FVDATASLib type library, whose [ComImport] class
// needs the native COM server: a managed rectangle that holds its values.
namespace FVDATASLib
{
    using System;

    public class FvRectangleClass : FvRectangle
    {
        public double xs { get; set; }
        public double ys { get; set; }
        public double xe { get; set; }
        public double ye { get; set; }
        public double rotation_cent_x { get; set; }
        public double rotation_cent_y { get; set; }
        public double angle { get; set; }

        public void GetDataIF(out int lpIF)
        {
            throw new NotImplementedException();
        }
    }
}
