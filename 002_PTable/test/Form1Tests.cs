using Xunit;

namespace PTable.Tests
{
    public class Form1Tests
    {
        [Fact]
        public void ClickingSiliconShowsItsData()
        {
            using (var form = new Form1())
            {
                form.Show();
                form.Command59.PerformClick();
                Assert.Equal(new[] { "Si", "14", "Silicon", "28.0855", "2,&+4", "1410", "2355", "2.24", "1.8", "1.17", "SOLID" },
                    new[] { form.lblelement.Text, form.lblnum.Text, form.lblname.Text, form.lblAtomic.Text, form.lblOxidation.Text,
                        form.lblMelting.Text, form.lblBoiling.Text, form.lblDensity.Text, form.lblElectro.Text, form.lblrad.Text, form.lblkind.Text });
                Assert.Equal("2", form.Label1.Text);
            }
        }
    }
}
