LAS	1
# Placeholder pattern: a plain outline piece; the drafted art does not ship.
ENT	1	100	0,0,139	0	1	0,0;24,0	
ENT	1	100	0,0,139	0	1	24,0;24,12	
ENT	1	100	0,0,139	0	1	24,12;0,12	
ENT	1	100	0,0,139	0	1	0,12;0,0	
