// Stand-in for the Alvas.Audio library, not to be had here. The program only places a Mixer and a
// Player on its main form (Main.Designer.vb) and sets the player's FileName; nothing else is called.
namespace Alvas.Audio
{
    public class Mixer : System.ComponentModel.Component { }

    public class Player : System.ComponentModel.Component
    {
        public string FileName { get; set; } = "";
    }
}
