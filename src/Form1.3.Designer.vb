Imports System.Windows.Forms

Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Input1Button22 As System.Windows.Forms.Button
    Friend WithEvents Input1Button21 As System.Windows.Forms.Button
    Friend WithEvents Input1Button20 As System.Windows.Forms.Button
    Friend WithEvents Input1Button19 As System.Windows.Forms.Button
    Friend WithEvents Input1Button18 As System.Windows.Forms.Button
    Friend WithEvents Input1Button17 As System.Windows.Forms.Button
    Friend WithEvents Input1Button16 As System.Windows.Forms.Button
    Friend WithEvents Input1Button15 As System.Windows.Forms.Button
    Friend WithEvents Input1Button14 As System.Windows.Forms.Button
    Friend WithEvents Input1Button13 As System.Windows.Forms.Button
    Friend WithEvents Input1Button12 As System.Windows.Forms.Button
    Friend WithEvents Input1Button11 As System.Windows.Forms.Button
    Friend WithEvents Input1Button10 As System.Windows.Forms.Button
    Friend WithEvents Input1Button9 As System.Windows.Forms.Button
    Friend WithEvents Input1Button8 As System.Windows.Forms.Button
    Friend WithEvents Input1Button7 As System.Windows.Forms.Button
    Friend WithEvents Input1Button6 As System.Windows.Forms.Button
    Friend WithEvents Input1Button5 As System.Windows.Forms.Button
    Friend WithEvents Input1Button4 As System.Windows.Forms.Button
    Friend WithEvents Input1Button3 As System.Windows.Forms.Button
    Friend WithEvents Input1Button2 As System.Windows.Forms.Button
    Friend WithEvents Input1Button1 As System.Windows.Forms.Button
    Friend WithEvents Input1Button0 As System.Windows.Forms.Button
    Friend WithEvents Timer_P As System.Windows.Forms.Timer
    Friend WithEvents Timer_R As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Output1Button63 As System.Windows.Forms.Button
    Friend WithEvents Output1Button62 As System.Windows.Forms.Button
    Friend WithEvents Output1Button61 As System.Windows.Forms.Button
    Friend WithEvents Output1Button60 As System.Windows.Forms.Button
    Friend WithEvents Output1Button59 As System.Windows.Forms.Button
    Friend WithEvents Output1Button58 As System.Windows.Forms.Button
    Friend WithEvents Output1Button57 As System.Windows.Forms.Button
    Friend WithEvents Output1Button56 As System.Windows.Forms.Button
    Friend WithEvents Output1Button55 As System.Windows.Forms.Button
    Friend WithEvents Output1Button54 As System.Windows.Forms.Button
    Friend WithEvents Output1Button53 As System.Windows.Forms.Button
    Friend WithEvents Output1Button52 As System.Windows.Forms.Button
    Friend WithEvents Output1Button51 As System.Windows.Forms.Button
    Friend WithEvents Output1Button50 As System.Windows.Forms.Button
    Friend WithEvents Output1Button49 As System.Windows.Forms.Button
    Friend WithEvents Output1Button48 As System.Windows.Forms.Button
    Friend WithEvents Output1Button47 As System.Windows.Forms.Button
    Friend WithEvents Output1Button46 As System.Windows.Forms.Button
    Friend WithEvents Output1Button45 As System.Windows.Forms.Button
    Friend WithEvents Output1Button44 As System.Windows.Forms.Button
    Friend WithEvents Output1Button43 As System.Windows.Forms.Button
    Friend WithEvents Output1Button42 As System.Windows.Forms.Button
    Friend WithEvents Output1Button41 As System.Windows.Forms.Button
    Friend WithEvents Output1Button40 As System.Windows.Forms.Button
    Friend WithEvents Output1Button39 As System.Windows.Forms.Button
    Friend WithEvents Output1Button38 As System.Windows.Forms.Button
    Friend WithEvents Output1Button37 As System.Windows.Forms.Button
    Friend WithEvents Output1Button36 As System.Windows.Forms.Button
    Friend WithEvents Output1Button35 As System.Windows.Forms.Button
    Friend WithEvents Output1Button34 As System.Windows.Forms.Button
    Friend WithEvents Output1Button33 As System.Windows.Forms.Button

End Class
