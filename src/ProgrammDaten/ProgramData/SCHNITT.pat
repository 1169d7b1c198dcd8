*SCHNITT, Schnittflaeche Metall 45 Grad, Abstand 2.5
45, 0,0, 0,2.5
