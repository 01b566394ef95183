// Stand-in for the tone-curve ActiveX control: a 256-entry curve, identity at first, applied to
// every byte of the image inside the inspect area. SetCurve sets a point and the curve runs
// straight between the points (flat beyond the first and the last); the curves made whole
// (brightness/contrast, gamma, equalization, normalization, a loaded file) leave their two end
// levels as the points. A .cuv file is plain text: the 256 output levels, one a line.
namespace AxFVXCOMENHANCELib
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.IO;
    using System.Linq;
    using System.Windows.Forms;
    using AxFVXCOMIMAGELib;
    using FVDATASLib;

    public class AxZenlanoEnhance : Stubs.AxHost
    {
        internal readonly byte[] Curve = new byte[256];
        private readonly SortedDictionary<int, int> points = new SortedDictionary<int, int>();
        private Rectangle? inspectArea;

        public AxZenlanoEnhance()
        {
            this.InitCurve();
        }

        public string CurveFilePath { get; set; }

        public void InitCurve()
        {
            this.points.Clear();
            this.points[0] = 0;
            this.points[255] = 255;
            this.CurveFromPoints();
        }

        public void SetCurve(int lIn, int lOut)
        {
            this.points[lIn] = lOut;
            this.CurveFromPoints();
        }

        /// <summary>
        /// out = (in - 128) * k + 128 + brightness, where contrast c gives k = 128 / (128 - c) above
        /// zero and (128 + c) / 128 below it.
        /// </summary>
        public void InitCurveBC(int lBrightness, int lContrast)
        {
            double k = lContrast >= 0 ? 128.0 / (128 - lContrast) : (128.0 + lContrast) / 128;
            this.SetWholeCurve(level => (level - 128) * k + 128 + lBrightness);
        }

        /// <summary>
        /// out = 255 * (in / 255) ^ (1 / gamma): above 1 brightens, below 1 darkens.
        /// </summary>
        public void InitCurveGamma(double dGamma)
        {
            this.SetWholeCurve(level => 255 * Math.Pow(level / 255.0, 1 / dGamma));
        }

        /// <summary>
        /// The area from (xs, ys) to (xe, ye), its edges included; a side of -1 means all of the
        /// image.
        /// </summary>
        public void SetInspectArea(object pIData)
        {
            FvRectangle r = (FvRectangle) pIData;
            this.inspectArea = r.xs == -1 || r.ys == -1 || r.xe == -1 || r.ye == -1 ? (Rectangle?) null
                : Rectangle.FromLTRB((int) Math.Min(r.xs, r.xe), (int) Math.Min(r.ys, r.ye), (int) Math.Max(r.xs, r.xe) + 1, (int) Math.Max(r.ys, r.ye) + 1);
        }

        public void Execute(object pIZenlanoImageSrc, object pIZenlanoImageDst)
        {
            AxZenlanoImage source = (AxZenlanoImage) pIZenlanoImageSrc;
            AxZenlanoImage destination = (AxZenlanoImage) pIZenlanoImageDst;
            source.CopyTo(destination);
            Rectangle area = this.Area(source);
            int bytes = source.BitPerPixel / 8;
            for (int y = area.Top; y < area.Bottom; y++)
            {
                for (int i = y * source.Stride + area.Left * bytes; i < y * source.Stride + area.Right * bytes; i++)
                {
                    destination.Pixels[i] = this.Curve[source.Pixels[i]];
                }
            }
        }

        /// <summary>
        /// The curve that spreads the cumulative histogram of the area evenly over 0-255.
        /// </summary>
        public void Equalization(object pIZenlanoImageSrc, object pIZenlanoImageDst)
        {
            int[] counts = this.AreaHistogram(pIZenlanoImageSrc);
            int[] cumulative = new int[256];
            for (int level = 0, sum = 0; level < 256; level++)
            {
                sum += counts[level];
                cumulative[level] = sum;
            }
            int first = cumulative.FirstOrDefault(sum => sum > 0);
            int total = cumulative[255];
            this.SetWholeCurve(level => total == first ? level : (cumulative[level] - first) * 255.0 / (total - first));
            this.Execute(pIZenlanoImageSrc, pIZenlanoImageDst);
        }

        /// <summary>
        /// Stretches the levels from the lowest to the highest whose count in the area is above
        /// lLevel to 0-255; with fewer than two such levels the curve is the identity.
        /// </summary>
        public void Normalization(object pIZenlanoImageSrc, object pIZenlanoImageDst, int lLevel)
        {
            int[] counts = this.AreaHistogram(pIZenlanoImageSrc);
            int low = Array.FindIndex(counts, count => count > lLevel);
            int high = Array.FindLastIndex(counts, count => count > lLevel);
            this.SetWholeCurve(level => low >= high ? level : (level - low) * 255.0 / (high - low));
            this.Execute(pIZenlanoImageSrc, pIZenlanoImageDst);
        }

        public void LoadCurve()
        {
            int[] levels = File.ReadAllText(this.CurveFilePath).Split((char[]) null, StringSplitOptions.RemoveEmptyEntries).Select(int.Parse).ToArray();
            if (levels.Length != 256 || levels.Any(level => level < 0 || level > 255))
            {
                throw new InvalidDataException("a curve file holds 256 levels from 0 to 255");
            }
            this.SetWholeCurve(level => levels[level]);
        }

        public void SaveCurve()
        {
            File.WriteAllLines(this.CurveFilePath, this.Curve.Select(level => level.ToString()));
        }

        /// <summary>
        /// The editor lists the points, "in out" a line. Its end button (終了) takes the points
        /// that are read as two levels and sets cancel to 1; キャンセル keeps the curve and sets 0.
        /// </summary>
        public void EditCurve(out int cancel, object pIZenlanoImage)
        {
            cancel = 0;
            using (CurveEditForm editor = new CurveEditForm(string.Join(Environment.NewLine, this.points.Select(p => p.Key + " " + p.Value))))
            {
                if (editor.ShowDialog() != DialogResult.OK)
                {
                    return;
                }
                this.points.Clear();
                foreach (string line in editor.PointText.Split('\n'))
                {
                    int[] pair = line.Split(new[] { ' ', ',', '\t', '\r' }, StringSplitOptions.RemoveEmptyEntries).Select(word => int.TryParse(word, out int level) && level >= 0 && level <= 255 ? level : -1).ToArray();
                    if (pair.Length == 2 && pair.All(level => level >= 0))
                    {
                        this.points[pair[0]] = pair[1];
                    }
                }
                if (this.points.Count == 0)
                {
                    this.InitCurve();
                }
                else
                {
                    this.CurveFromPoints();
                }
                cancel = 1;
            }
        }

        private void CurveFromPoints()
        {
            KeyValuePair<int, int>[] p = this.points.ToArray();
            for (int level = 0; level < 256; level++)
            {
                int next = Array.FindIndex(p, point => point.Key >= level);
                if (next < 0)
                {
                    this.Curve[level] = Clamp(p[p.Length - 1].Value);
                }
                else if (next == 0 || p[next].Key == level)
                {
                    this.Curve[level] = Clamp(p[next].Value);
                }
                else
                {
                    KeyValuePair<int, int> a = p[next - 1], b = p[next];
                    this.Curve[level] = Clamp(a.Value + (b.Value - a.Value) * (double) (level - a.Key) / (b.Key - a.Key));
                }
            }
        }

        private void SetWholeCurve(Func<int, double> output)
        {
            for (int level = 0; level < 256; level++)
            {
                this.Curve[level] = Clamp(output(level));
            }
            this.points.Clear();
            this.points[0] = this.Curve[0];
            this.points[255] = this.Curve[255];
        }

        private static byte Clamp(double level)
        {
            return (byte) Math.Max(0, Math.Min(255, Math.Round(level)));
        }

        private int[] AreaHistogram(object pIZenlanoImage)
        {
            AxZenlanoImage image = (AxZenlanoImage) pIZenlanoImage;
            return image.Histogram(this.Area(image));
        }

        private Rectangle Area(AxZenlanoImage image)
        {
            Rectangle whole = new Rectangle(0, 0, image.ImageWidth, image.ImageHeight);
            return this.inspectArea.HasValue ? Rectangle.Intersect(whole, this.inspectArea.Value) : whole;
        }
    }

    internal class CurveEditForm : Form
    {
        private readonly TextBox pointBox = new TextBox();

        internal CurveEditForm(string pointText)
        {
            Button endButton = new Button { Text = "終了", DialogResult = DialogResult.OK, Location = new Point(12, 230), Size = new Size(80, 26) };
            Button cancelButton = new Button { Text = "キャンセル", DialogResult = DialogResult.Cancel, Location = new Point(100, 230), Size = new Size(80, 26) };
            this.pointBox.Multiline = true;
            this.pointBox.ScrollBars = ScrollBars.Vertical;
            this.pointBox.Location = new Point(12, 12);
            this.pointBox.Size = new Size(168, 210);
            this.pointBox.Text = pointText;
            this.Text = "Curve Edit";
            this.ClientSize = new Size(192, 268);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.Controls.AddRange(new Control[] { this.pointBox, endButton, cancelButton });
            this.CancelButton = cancelButton;
        }

        internal string PointText
        {
            get { return this.pointBox.Text; }
        }
    }
}
