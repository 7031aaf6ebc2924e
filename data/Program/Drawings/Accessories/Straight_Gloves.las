LAS	1
# Placeholder pattern: one plain outline piece per glove part, on the layer and in the colour its scaling and seams select; the drafted art does not ship.
ENT	1	100	0,0,139	0	1	0,0;6,0	
ENT	1	100	0,0,139	0	1	6,0;6,6	
ENT	1	100	0,0,139	0	1	6,6;0,6	
ENT	1	100	0,0,139	0	1	0,6;0,0	
ENT	1	101	184,134,11	0	1	8,0;14,0	
ENT	1	101	184,134,11	0	1	14,0;14,6	
ENT	1	101	184,134,11	0	1	14,6;8,6	
ENT	1	101	184,134,11	0	1	8,6;8,0	
ENT	1	102	139,0,0	0	1	16,0;22,0	
ENT	1	102	139,0,0	0	1	22,0;22,6	
ENT	1	102	139,0,0	0	1	22,6;16,6	
ENT	1	102	139,0,0	0	1	16,6;16,0	
ENT	1	104	0,100,0	0	1	24,0;30,0	
ENT	1	104	0,100,0	0	1	30,0;30,6	
ENT	1	104	0,100,0	0	1	30,6;24,6	
ENT	1	104	0,100,0	0	1	24,6;24,0	
