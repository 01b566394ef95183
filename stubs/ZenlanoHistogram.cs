// Stand-in for the histogram ActiveX object that AxRalvaRia.AxZenlanoHistogram hosts. ShowGraph
// opens a window with the 256-level histogram of the image; the other members are not called by
// the program and have no body.
namespace Stubs
{
    using System;
    using System.Drawing;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    [Guid("4812E5C7-F7C7-4BD9-B95C-2863BE682856")]
    public class ZenlanoHistogram : RalvaRia.IZenlanoHistogram2
    {
        public int InpArea_SX { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
        public int InpArea_SY { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
        public int InpArea_EX { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
        public int InpArea_EY { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }

        public void ShowGraph(object pIZenlanoImage)
        {
            new HistogramForm(((AxFVXCOMIMAGELib.AxZenlanoImage) pIZenlanoImage).Histogram(null)).Show();
        }

        public void GetErrReport(out int errRep) { throw new NotImplementedException(); }
        public void Execute(object pIZenlanoImage) { throw new NotImplementedException(); }
        public void SetInspectArea(object pIData) { throw new NotImplementedException(); }
        public void GetInspectArea(object pIData) { throw new NotImplementedException(); }
        public void ShowPropertyPage() { throw new NotImplementedException(); }
        public void GetResult(object pIFvResult) { throw new NotImplementedException(); }
        public void GetResultTable(object pIFvResult) { throw new NotImplementedException(); }
        public void GetResult2(int lCh, object pIFvResult) { throw new NotImplementedException(); }
        public void GetResultTable2(int lCh, object pIFvResult) { throw new NotImplementedException(); }
        public void Show3DGraph(object pIZenlanoImage) { throw new NotImplementedException(); }
    }

    /// <summary>
    /// One bar per gray level, scaled to the most frequent level.
    /// </summary>
    internal class HistogramForm : Form
    {
        internal readonly int[] Counts;

        internal HistogramForm(int[] counts)
        {
            this.Counts = counts;
            this.Text = "ヒストグラム";
            this.ClientSize = new Size(256, 200);
            this.FormBorderStyle = FormBorderStyle.FixedToolWindow;
            this.BackColor = Color.White;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            int max = Math.Max(1, this.Counts.Max());
            int height = this.ClientSize.Height;
            for (int level = 0; level < 256; level++)
            {
                int bar = (int) ((long) this.Counts[level] * height / max);
                if (bar > 0)
                {
                    e.Graphics.DrawLine(Pens.Black, level, height - 1, level, height - bar);
                }
            }
        }
    }
}
