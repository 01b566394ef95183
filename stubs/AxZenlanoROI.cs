// Stand-in for the region ActiveX control: a dialog with the four corners of a rectangle, each
// within the image, starting from the rectangle last set.
namespace AxFVXCOMROILib
{
    using System;
    using System.Drawing;
    using System.Linq;
    using System.Windows.Forms;
    using AxFVXCOMIMAGELib;
    using FVDATASLib;

    public class AxZenlanoROI : Stubs.AxHost
    {
        private double[] corners = { -1, -1, -1, -1 };

        public bool UsePoint { get; set; }

        /// <summary>
        /// 1 when the last dialog ended with OK on a region with a width and a height, else 0.
        /// </summary>
        public int CheckRectangle { get; private set; }

        public void SetRectangle(object pIData)
        {
            FvRectangle r = (FvRectangle) pIData;
            this.corners = new[] { r.xs, r.ys, r.xe, r.ye };
        }

        public void GetRectangle(object pIData)
        {
            FvRectangle r = (FvRectangle) pIData;
            r.xs = this.corners[0];
            r.ys = this.corners[1];
            r.xe = this.corners[2];
            r.ye = this.corners[3];
        }

        public void MakeROIDialog(object pIZenlanoImage, out int lErr)
        {
            AxZenlanoImage image = (AxZenlanoImage) pIZenlanoImage;
            string[] names = { "始点X", "始点Y", "終点X", "終点Y" };
            NumericUpDown[] boxes = new NumericUpDown[4];
            lErr = 0;
            this.CheckRectangle = 0;
            using (Form dialog = new Form { Text = "処理範囲設定", ClientSize = new Size(200, 170), FormBorderStyle = FormBorderStyle.FixedDialog })
            {
                for (int i = 0; i < 4; i++)
                {
                    int limit = (i % 2 == 0 ? image.ImageWidth : image.ImageHeight) - 1;
                    boxes[i] = new NumericUpDown { Maximum = limit, Value = (decimal) Math.Max(0, Math.Min(limit, this.corners[i])), Location = new Point(80, 12 + i * 28), Size = new Size(100, 20) };
                    dialog.Controls.Add(new Label { Text = names[i], Location = new Point(12, 14 + i * 28), AutoSize = true });
                    dialog.Controls.Add(boxes[i]);
                }
                Button okButton = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(12, 130), Size = new Size(80, 26) };
                Button cancelButton = new Button { Text = "キャンセル", DialogResult = DialogResult.Cancel, Location = new Point(100, 130), Size = new Size(80, 26) };
                dialog.Controls.Add(okButton);
                dialog.Controls.Add(cancelButton);
                dialog.AcceptButton = okButton;
                dialog.CancelButton = cancelButton;
                if (dialog.ShowDialog() != DialogResult.OK)
                {
                    return;
                }
            }
            this.corners = boxes.Select(box => (double) box.Value).ToArray();
            lErr = 1;
            this.CheckRectangle = this.corners[0] != this.corners[2] && this.corners[1] != this.corners[3] ? 1 : 0;
        }
    }
}
